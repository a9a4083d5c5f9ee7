' Builds one cancellation record for a received invoice and exposes its fields as typed properties
' that read and write the record directly. Compile later hands the record to the owning
' SiiBajaRecibidas. The constructor validates the year and period and creates the nested period
' and issuer-identification objects, so no property needs a null check. The issuer identity lives
' in a single Item slot that holds either a plain NIF string or an IDOtroType. The private IDOtro
' property detects and switches between these two forms, and CodigoPais, TipoDocumentoIVA and
' NifProveedor all go through it. Status and error text returned for the record are kept here, and
' the error setters are limited to the assembly.
Imports FENLEREN.SII.Tools
Imports FENLEREN.SII.Common

Namespace Recibidas

    Public Class BajaFactRecb

        ''' <summary>
        ''' Underlying record that every property reads and writes in place; Compile returns it as
        ''' it stands.
        ''' </summary>
        Private Factura As SumFactRecb.LRBajaRecibidasType
        ''' <summary>
        ''' Owning collection, passed to the constructor.
        ''' </summary>
        Private Sii As SiiBajaRecibidas


        ''' <summary>
        ''' Sii is assigned before validation. A year outside 2017..2100 inclusive, or a period
        ''' outside 1..12, throws before any record is created.
        ''' </summary>
        Public Sub New(Parent As SiiBajaRecibidas, Ejercicio As Integer, Periodo As Byte)

            Sii = Parent

            If Ejercicio < 2017 OrElse Ejercicio > 2100 Then
                Throw New ArgumentException("El Ejercicio no es válido. Se espera una cifra entre 2017 y 2099")
            End If

            If Periodo < 1 OrElse Periodo > 12 Then
                Throw New ArgumentException("El período no es válido. Se espera una cifra entre 1 y 12.")
            End If

            Factura = New SumFactRecb.LRBajaRecibidasType

            Factura.PeriodoLiquidacion = New SumFactRecb.RegistroSiiPeriodoLiquidacion
            Factura.PeriodoLiquidacion.Ejercicio = Ejercicio.ToString
            ' The period is stored zero-based: month 1 is written as 0 and month 12 as 11. The
            ' Periodo property adds 1 back when read.
            Factura.PeriodoLiquidacion.Periodo = Periodo - 1

            Factura.IDFactura = New SumFactRecb.IDFacturaRecibidaNombreBCType
            Factura.IDFactura.IDEmisorFactura = New SumFactRecb.IDFacturaRecibidaNombreBCTypeIDEmisorFactura
            ' Starting Item as an empty string puts the issuer in the plain NIF form, because
            ' IDOtro tests whether Item is a String.
            Factura.IDFactura.IDEmisorFactura.Item = String.Empty

            ' The issue date defaults to today, so the date text always exists for the Fecha
            ' getter to parse.
            Fecha = Today

        End Sub


        ''' <summary>
        ''' Returns the record as built; unlike FactRecb.Compile there are no lists to copy in
        ''' first.
        ''' </summary>
        Friend Function Compile() As SumFactRecb.LRBajaRecibidasType
            Return Factura
        End Function


        ''' <summary>
        ''' In the NIF form the country is always reported as ES; otherwise it is the name of the
        ''' enum value stored in the IDOtroType.
        ''' </summary>
        Public Property CodigoPais As String
            Get
                If Not IDOtro Then
                    Return "ES"
                Else
                    Return DirectCast(Factura.IDFactura.IDEmisorFactura.Item, SumFactRecb.IDOtroType).CodigoPais.ToString()
                End If
            End Get
            Set(value As String)
                ' The value is upper-cased and trimmed, so " fr " parses as FR. Setting ES while
                ' still in NIF form changes nothing. Any other code, or any code once IDOtro is
                ' active, goes through the IDOtroType.
                value = value.ToUpper.Trim
                If IDOtro OrElse value <> "ES" Then

                    Dim Pais As SumFactRecb.CountryType2

                    ' A parse failure is rethrown as ArgumentException with the parse error as the
                    ' inner exception. The form is switched only after a successful parse, so an
                    ' invalid code leaves the issuer as it was.
                    Try
                        Pais = [Enum].Parse(GetType(SumFactRecb.CountryType2), value)
                    Catch ex As Exception
                        Throw New ArgumentException("El código de país que ha indicado no es válido.", ex)
                    End Try

                    IDOtro = True
                    DirectCast(Factura.IDFactura.IDEmisorFactura.Item, SumFactRecb.IDOtroType).CodigoPais = Pais
                    DirectCast(Factura.IDFactura.IDEmisorFactura.Item, SumFactRecb.IDOtroType).CodigoPaisSpecified = True
                End If
            End Set
        End Property

        ''' <summary>
        ''' Tipo de Documento Fiscal
        ''' </summary>
        Public Property TipoDocumentoIVA As TiposDeDocumentoIVA
            Get
                If Not IDOtro Then
                    Return TiposDeDocumentoIVA.NIF_DNI
                Else
                    ' IDType is offset by one from TiposDeDocumentoIVA, where 0 means the NIF
                    ' form. For example, enum value 2 is stored as IDType 1 and read back as 2.
                    Return DirectCast(Factura.IDFactura.IDEmisorFactura.Item, SumFactRecb.IDOtroType).IDType + 1
                End If
            End Get
            Set(value As TiposDeDocumentoIVA)
                ' Any nonzero value forces the IDOtroType form before IDType is written; zero
                ' converts back to the plain NIF string.
                IDOtro = CByte(value) > 0
                If CByte(value) > 0 Then DirectCast(Factura.IDFactura.IDEmisorFactura.Item, SumFactRecb.IDOtroType).IDType = value - 1
            End Set
        End Property

        ''' <summary>
        ''' NIF del Proveedor
        ''' </summary>
        Public Property NifProveedor As String
            Get
                If Not IDOtro Then
                    Return Factura.IDFactura.IDEmisorFactura.Item
                Else
                    Return DirectCast(Factura.IDFactura.IDEmisorFactura.Item, SumFactRecb.IDOtroType).ID
                End If
            End Get
            Set(value As String)
                If Not IDOtro Then
                    ' CheckNif is given a limit of 9 for a plain NIF and 20 for an IDOtro
                    ' identifier.
                    Factura.IDFactura.IDEmisorFactura.Item = CheckNif(value, 9)
                Else
                    DirectCast(Factura.IDFactura.IDEmisorFactura.Item, SumFactRecb.IDOtroType).ID = CheckNif(value, 20)
                End If
            End Set
        End Property

        ''' <summary>
        ''' Nombre o Razón Social del Proveedor
        ''' </summary>
        Public Property NombreProveedor As String
            Get
                Return Factura.IDFactura.IDEmisorFactura.NombreRazon
            End Get
            Set(value As String)
                ' Names longer than 120 characters are cut to 120 rather than rejected.
                If value.Length > 120 Then value = value.Substring(0, 120)
                Factura.IDFactura.IDEmisorFactura.NombreRazon = value
            End Set
        End Property

        ''' <summary>obtiene o establece el Período a reportar.
        ''' </summary>
        Public Property Periodo As Byte
            Get
                Return Factura.PeriodoLiquidacion.Periodo + 1
            End Get
            Set(value As Byte)
                If value < 1 OrElse value > 12 Then
                    Throw New ArgumentException("El período no es válido. Se espera una cifra entre 1 y 12.")
                Else
                    Factura.PeriodoLiquidacion.Periodo = value - 1
                End If
            End Set
        End Property

        ''' <summary>obtiene o establece el Ejercicio a reportar.
        ''' </summary>
        Public Property Ejercicio As Integer
            Get
                ' The year is held as text and converted back to Integer on read.
                Return Factura.PeriodoLiquidacion.Ejercicio
            End Get
            Set(value As Integer)
                If value < 2017 OrElse value > 2100 Then
                    Throw New ArgumentException("El Ejercicio no es válido. Se espera una cifra entre 2017 y 2099")
                Else
                    Factura.PeriodoLiquidacion.Ejercicio = value
                End If
            End Set
        End Property

        ''' <summary>
        ''' Número de la Factura
        ''' </summary>
        Public Property Numero As String
            Get
                Return Factura.IDFactura.NumSerieFacturaEmisor
            End Get
            Set(value As String)
                If value.Length > 60 Then value = value.Substring(0, 60)
                Factura.IDFactura.NumSerieFacturaEmisor = value
            End Set
        End Property

        ''' <summary>
        ''' Fecha de la emisión de la Factura
        ''' </summary>
        Public Property Fecha As Date
            Get
                ' Reads the fixed dd-MM-yyyy layout written by the setter: day at offset 0, month
                ' at offset 3, year at offset 6.
                Dim Año As Integer = Factura.IDFactura.FechaExpedicionFacturaEmisor.Substring(6, 4)
                Dim Mes As Integer = Factura.IDFactura.FechaExpedicionFacturaEmisor.Substring(3, 2)
                Dim Dia As Integer = Factura.IDFactura.FechaExpedicionFacturaEmisor.Substring(0, 2)
                Return New Date(Año, Mes, Dia)
            End Get
            Set(value As Date)
                ' In a custom format the '-' is literal, so the layout does not depend on culture
                ' and matches the offsets the getter uses.
                Factura.IDFactura.FechaExpedicionFacturaEmisor = String.Format("{0:dd-MM-yyyy}", value)
            End Set
        End Property

        ''' <summary>obtiene o establece el código del estado de la factura.
        ''' </summary>
        Public Property Estado As SumFactRecb.EstadoRegistroType
            Get
                Return _Estado
            End Get
            Set(value As SumFactRecb.EstadoRegistroType)
                _Estado = value
            End Set
        End Property
        Private _Estado As SumFactRecb.EstadoRegistroType

        ''' <summary>
        ''' Código del Error
        ''' </summary>
        Public Property ErrNumber As String
            Get
                Return _ErrNumber
            End Get
            Friend Set(value As String)
                ' Nothing is stored as an empty string, so ErrNumber is never Nothing once it has
                ' been assigned.
                If value Is Nothing Then value = String.Empty
                _ErrNumber = value
            End Set
        End Property
        Private _ErrNumber As String

        ''' <summary>
        ''' Descripción del Error
        ''' </summary>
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

        ''' <summary>
        ''' Indica si debe utilizarse IDOtro (True) o no (False) para identificar al Proveedor
        ''' </summary>
        Private Property IDOtro As Boolean
            Get
                ' The form is inferred from the runtime type of Item: a String means plain NIF,
                ' and anything else is treated as an IDOtroType.
                Return Not (TypeOf (Factura.IDFactura.IDEmisorFactura.Item) Is String)
            End Get
            Set(value As Boolean)
                ' Switching back keeps the existing identifier but passes it through CheckNif with
                ' the 9-character limit; the country stored in the IDOtroType is discarded.
                If IDOtro AndAlso value = False Then
                    Factura.IDFactura.IDEmisorFactura.Item = CheckNif(DirectCast(Factura.IDFactura.IDEmisorFactura.Item, SumFactRecb.IDOtroType).ID, 9)
                ElseIf Not IDOtro AndAlso value = True Then
                    ' Switching to IDOtro carries the current NIF string into a new IDOtroType
                    ' with its country defaulted to ES. Assigning the form it is already in does
                    ' nothing.
                    Dim ID As String = Factura.IDFactura.IDEmisorFactura.Item
                    Factura.IDFactura.IDEmisorFactura.Item = New SumFactRecb.IDOtroType
                    DirectCast(Factura.IDFactura.IDEmisorFactura.Item, SumFactRecb.IDOtroType).ID = ID
                    DirectCast(Factura.IDFactura.IDEmisorFactura.Item, SumFactRecb.IDOtroType).CodigoPais = SumFactRecb.CountryType2.ES
                    DirectCast(Factura.IDFactura.IDEmisorFactura.Item, SumFactRecb.IDOtroType).CodigoPaisSpecified = True
                End If
            End Set
        End Property

    End Class

End Namespace
