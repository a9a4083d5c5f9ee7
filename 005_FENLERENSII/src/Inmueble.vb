Public Class Inmueble
    Friend I As New SumFactEmi.DatosInmuebleType

    Public Sub New()
        Me.New(String.Empty, 1)
    End Sub

    Public Sub New(ByVal ReferenciaCatastral As String, ByVal Situacion As Byte)
        Me.ReferenciaCatastral = ReferenciaCatastral
        Me.Situacion = Situacion
    End Sub

    Public Property ReferenciaCatastral As String
        Get
            Return I.ReferenciaCatastral
        End Get
        Set(value As String)
            ' References longer than 25 characters are cut. Null is not accepted because Length is
            ' read first.
            If value.Length > 25 Then value = value.Substring(0, 25)
            I.ReferenciaCatastral = value
        End Set
    End Property

    ''' <summary>
    ''' The public numbers 1 to 4 map to enum values 0 to 3. For example, 1 is stored as 0 and read
    ''' back as 0 + 1 = 1.
    ''' </summary>
    Public Property Situacion As Byte
        Get
            Return CByte(I.SituacionInmueble + 1)
        End Get
        Set(value As Byte)
            If value < 1 OrElse value > 4 Then Throw New ArgumentException("La Situación del inmueble no es válida. Se espera una cifra entre 1 y 4.")
            I.SituacionInmueble = CType(value - 1, SumFactEmi.SituacionInmuebleType)
        End Set
    End Property
End Class
