' Describes the header of a parked ticket as a table. The constructor registers the date, client,
' seller, warehouse and total columns, together with a full set of client identity and address
' columns. Typed properties map all of these on the current row. The client details are stored on
' the ticket next to the Cliente code. Two properties convert between stored numbers and the
' Clientes enumerations. Identifiers are limited by MaxIdLenght 5, shorter than the 10 set for the
' line tables.
Imports System.ComponentModel
Imports FENLEREN.Data.Common
Imports FENLEREN.Data.Maestros
Imports GlobalCompoments
Namespace Movimientos.Almacen
<Auditable("TPV", "ParkingTickets", "ParkingTickets")>
Public Class ParkingTickets
    Inherits DataTable
    Public Sub New()
        MaxIdLenght = 5
        TableName = "ParkingTickets"
        ' The schema is read from the current preferences once, when the table is built.
        Schema = Preferences.CurrentSchema

        FieldCollection.AddDate("Fecha", True)
        FieldCollection.AddText("Cliente", 6)
        FieldCollection.AddText("Vendedor", 3)
        FieldCollection.AddText("Almacen", 2)
        ' Importe, the ticket total column, is kept at 2 decimals.
        FieldCollection.AddNumeric("Importe", 2)
        ' The Cl columns copy the client's identity, fiscal names and address onto the ticket
        ' itself; their lengths limit what can be stored, for example 15 characters for ClNif.
        FieldCollection.AddText("ClNif", 15)
        ' ClTipoNIF is numeric and registered with True; its property below maps it to a nullable
        ' enumeration.
        FieldCollection.AddNumeric("ClTipoNIF", True)
        FieldCollection.AddText("ClNombre", 200)
        FieldCollection.AddText("ClApellido1", 100)
        FieldCollection.AddText("ClApellido2", 100)
        FieldCollection.AddText("ClNombreFiscal", 200)
        FieldCollection.AddText("ClNombreComercial", 200)
        FieldCollection.AddText("ClDomicilio", 200)
        FieldCollection.AddText("ClPoblacion", 100)
        FieldCollection.AddText("ClProvincia", 100)
        FieldCollection.AddText("ClCP", 10)
        FieldCollection.AddText("ClTelfs", 25)
        FieldCollection.AddText("Pais", 2, True)
        ' RegimenIVA is numeric with no decimal argument and backs the enumeration property of the
        ' same name.
        FieldCollection.AddNumeric("RegimenIVA")
    End Sub
    <Browsable(False), [ReadOnly](True)> Public Property Fecha As Date
        Get
            Return Me("Fecha")
        End Get
        Set(value As Date)
            Me("Fecha") = value
        End Set
    End Property
    <Browsable(False), [ReadOnly](True)> Public Property Cliente As String
        Get
            Return Me("Cliente")
        End Get
        Set(value As String)
            Me("Cliente") = value
        End Set
    End Property
    <Browsable(False), [ReadOnly](True)> Public Property Vendedor As String
        Get
            Return Me("Vendedor")
        End Get
        Set(value As String)
            Me("Vendedor") = value
        End Set
    End Property
    <Browsable(False), [ReadOnly](True)> Public Property Almacen As String
        Get
            Return Me("Almacen")
        End Get
        Set(value As String)
            Me("Almacen") = value
        End Set
    End Property
    <Browsable(False), [ReadOnly](True)> Public Property Importe As Decimal
        Get
            Return Me("Importe")
        End Get
        Set(value As Decimal)
            Me("Importe") = value
        End Set
    End Property
    ''' <summary>
    ''' The setter writes CInt(value), so the enumeration is stored as its integer value; the getter
    ''' converts the stored number back to RegimenesDeIva implicitly.
    ''' </summary>
    <Browsable(False), [ReadOnly](True)> Public Property RegimenIVA As Clientes.RegimenesDeIva
        Get
            Return Me("RegimenIVA")
        End Get
        Set(value As Clientes.RegimenesDeIva)
            Me("RegimenIVA") = CInt(value)
        End Set
    End Property
    <Browsable(False), [ReadOnly](True)> Public Property ClNif As String
        Get
            Return Me("ClNif")
        End Get
        Set(value As String)
            Me("ClNif") = value
        End Set
    End Property
    ''' <summary>
    ''' Maps the stored byte to TiposDeDocumentoIVA, and an empty Nullable stands for no value in
    ''' both directions.
    ''' </summary>
    <Browsable(False), [ReadOnly](True)> Public Property ClTipoNIF As Nullable(Of Clientes.TiposDeDocumentoIVA)
        Get
            ' Checking for Nothing first keeps an unset column from being cast, so the getter
            ' returns an empty Nullable instead.
            If Me("ClTipoNIF") Is Nothing Then
                Return Nothing
            Else
                Return CType(Me("ClTipoNIF"), Clientes.TiposDeDocumentoIVA)
            End If
        End Get
        Set(value As Nullable(Of Clientes.TiposDeDocumentoIVA))
            If value.HasValue Then
                ' CByte narrows the enumeration to a byte, so only members with values from 0 to
                ' 255 can be stored, and a larger value raises OverflowException; a member whose
                ' value is 3 is stored as byte 3.
                Me("ClTipoNIF") = CByte(value.Value)
            Else
                ' An empty Nullable clears the column instead of storing zero.
                Me("ClTipoNIF") = Nothing
            End If
        End Set
    End Property
    <Browsable(False), [ReadOnly](True)> Public Property ClNombre As String
        Get
            Return Me("ClNombre")
        End Get
        Set(value As String)
            Me("ClNombre") = value
        End Set
    End Property
    <Browsable(False), [ReadOnly](True)> Public Property ClApellido1 As String
        Get
            Return Me("ClApellido1")
        End Get
        Set(value As String)
            Me("ClApellido1") = value
        End Set
    End Property
    <Browsable(False), [ReadOnly](True)> Public Property ClApellido2 As String
        Get
            Return Me("ClApellido2")
        End Get
        Set(value As String)
            Me("ClApellido2") = value
        End Set
    End Property
    <Browsable(False), [ReadOnly](True)> Public Property ClNombreFiscal As String
        Get
            Return Me("ClNombreFiscal")
        End Get
        Set(value As String)
            Me("ClNombreFiscal") = value
        End Set
    End Property
    <Browsable(False), [ReadOnly](True)> Public Property ClNombreComercial As String
        Get
            Return Me("ClNombreComercial")
        End Get
        Set(value As String)
            Me("ClNombreComercial") = value
        End Set
    End Property
    <Browsable(False), [ReadOnly](True)> Public Property ClDomicilio As String
        Get
            Return Me("ClDomicilio")
        End Get
        Set(value As String)
            Me("ClDomicilio") = value
        End Set
    End Property
    <Browsable(False), [ReadOnly](True)> Public Property ClPoblacion As String
        Get
            Return Me("ClPoblacion")
        End Get
        Set(value As String)
            Me("ClPoblacion") = value
        End Set
    End Property
    <Browsable(False), [ReadOnly](True)> Public Property ClProvincia As String
        Get
            Return Me("ClProvincia")
        End Get
        Set(value As String)
            Me("ClProvincia") = value
        End Set
    End Property
    <Browsable(False), [ReadOnly](True)> Public Property ClCp As String
        Get
            Return Me("ClCp")
        End Get
        Set(value As String)
            Me("ClCp") = value
        End Set
    End Property
    ''' <summary>
    ''' ClTelefonos exposes the ClTelfs column under a longer name.
    ''' </summary>
    <Browsable(False), [ReadOnly](True)> Public Property ClTelefonos As String
        Get
            Return Me("ClTelfs")
        End Get
        Set(value As String)
            Me("ClTelfs") = value
        End Set
    End Property
    ''' <summary>
    ''' Pais is the 2-character column registered with the extra True argument.
    ''' </summary>
    <Browsable(False), [ReadOnly](True)> Public Property Pais As String
        Get
            Return Me("Pais")
        End Get
        Set(value As String)
            Me("Pais") = value
        End Set
    End Property

End Class
End Namespace
