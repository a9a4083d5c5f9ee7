' Holds the working data for a set of operations with third parties, nested inside FrmMod347.
' Operacion carries one party's name data, its total, quarterly and rented-property amounts, its
' cash amounts by quarter and the invoices already counted. CdFactura names an invoice by exercise
' and number and carries its total. KeyDC bundles the key, party type, country, tax identifiers
' and several Short flags into one value-type key. Both lookup methods in Operacion treat two
' CdFactura objects as the same invoice when Ejercicio and Numero match. Neither looks at Importe
' or at object identity.
Imports FENLEREN.Data.Movimientos.Contabilidad
Namespace Movimientos.Contabilidad
Partial Public Class FrmMod347
    Inherits FENLEREN.Windows.Components.BaseWindow

    Partial Private Class Operacion

        ''' <summary>
        ''' Code of the customer, supplier or creditor the operation is with.
        ''' </summary>
        Public Property Tercero As String

        Private _Nombre As String
        Public Property Nombre() As String
            Get
                Return Me._Nombre
            End Get
            Set(ByVal Value As String)
                Me._Nombre = Value
            End Set
        End Property

        Private _Apellido As String
        Public Property Apellido() As String
            Get
                Return Me._Apellido
            End Get
            Set(ByVal Value As String)
                Me._Apellido = Value
            End Set
        End Property

        Private _CP As String
        Public Property CP() As String
            Get
                Return Me._CP
            End Get
            Set(ByVal Value As String)
                Me._CP = Value
            End Set
        End Property

        ''' <summary>
        ''' The overall amount and the four quarterly amounts below are stored independently.
        ''' Nothing here derives one from the others, so whoever fills them must keep their sum and
        ''' the total consistent.
        ''' </summary>
        Private _ImporteOperaciones As Decimal
        Public Property ImporteOperaciones() As Decimal
            Get
                Return Me._ImporteOperaciones
            End Get
            Set(ByVal Value As Decimal)
                Me._ImporteOperaciones = Value
            End Set
        End Property

        Private _ImporteOperaciones1T As Decimal
        Public Property ImporteOperaciones1T() As Decimal
            Get
                Return Me._ImporteOperaciones1T
            End Get
            Set(ByVal Value As Decimal)
                Me._ImporteOperaciones1T = Value
            End Set
        End Property

        Private _ImporteOperaciones2T As Decimal
        Public Property ImporteOperaciones2T() As Decimal
            Get
                Return Me._ImporteOperaciones2T
            End Get
            Set(ByVal Value As Decimal)
                Me._ImporteOperaciones2T = Value
            End Set
        End Property

        Private _ImporteOperaciones3T As Decimal
        Public Property ImporteOperaciones3T() As Decimal
            Get
                Return Me._ImporteOperaciones3T
            End Get
            Set(ByVal Value As Decimal)
                Me._ImporteOperaciones3T = Value
            End Set
        End Property

        Private _ImporteOperaciones4T As Decimal
        Public Property ImporteOperaciones4T() As Decimal
            Get
                Return Me._ImporteOperaciones4T
            End Get
            Set(ByVal Value As Decimal)
                Me._ImporteOperaciones4T = Value
            End Set
        End Property

        ''' <summary>
        ''' A separate accumulator with no quarterly split. It is not included in ImporteOperaciones
        ''' by any code in this class.
        ''' </summary>
        Private _ImporteCriterioCaja As Decimal
        Public Property ImporteCriterioCaja() As Decimal
            Get
                Return Me._ImporteCriterioCaja
            End Get
            Set(ByVal Value As Decimal)
                Me._ImporteCriterioCaja = Value
            End Set
        End Property

        ''' <summary>
        ''' Rented-property amounts are kept apart from ImporteOperaciones, with the same
        ''' total-plus-four-quarters layout. Nothing here links the two sets or makes the quarters
        ''' add up to the total.
        ''' </summary>
        Private _ImporteInmueble As Decimal
        Public Property ImporteInmueble() As Decimal
            Get
                Return Me._ImporteInmueble
            End Get
            Set(ByVal Value As Decimal)
                Me._ImporteInmueble = Value
            End Set
        End Property

        Private _ImporteInmueble1T As Decimal
        Public Property ImporteInmueble1T() As Decimal
            Get
                Return Me._ImporteInmueble1T
            End Get
            Set(ByVal Value As Decimal)
                Me._ImporteInmueble1T = Value
            End Set
        End Property

        Private _ImporteInmueble2T As Decimal
        Public Property ImporteInmueble2T() As Decimal
            Get
                Return Me._ImporteInmueble2T
            End Get
            Set(ByVal Value As Decimal)
                Me._ImporteInmueble2T = Value
            End Set
        End Property

        Private _ImporteInmueble3T As Decimal
        Public Property ImporteInmueble3T() As Decimal
            Get
                Return Me._ImporteInmueble3T
            End Get
            Set(ByVal Value As Decimal)
                Me._ImporteInmueble3T = Value
            End Set
        End Property

        Private _ImporteInmueble4T As Decimal
        Public Property ImporteInmueble4T() As Decimal
            Get
                Return Me._ImporteInmueble4T
            End Get
            Set(ByVal Value As Decimal)
                Me._ImporteInmueble4T = Value
            End Set
        End Property

        ''' <summary>
        ''' A public field that starts as Nothing, because no constructor or initializer sets it.
        ''' Each property key maps to the invoices already assigned to it. It must be assigned
        ''' before InmueblesContainsFra is called.
        ''' </summary>
        Public DCFrasInmuebles As Generic.Dictionary(Of String, Generic.List(Of CdFactura))
        ''' <summary>
        ''' Returns False at once for an unknown property key, so a missing key and an empty list
        ''' give the same answer. Otherwise it scans the list in a straight line and matches on
        ''' Ejercicio and Numero only. For example, if property "X" lists invoice 5/"F-10", the call
        ''' returns True for ("X", 5/"F-10") and False for ("Y", 5/"F-10"). A Nothing Doc or
        ''' dictionary throws.
        ''' </summary>
        Public Function InmueblesContainsFra(ByVal Inm As String, ByVal Doc As CdFactura) As Boolean
            If Not DCFrasInmuebles.ContainsKey(Inm) Then Return False
            For Each cdF As CdFactura In DCFrasInmuebles(Inm)
                If cdF.Ejercicio = Doc.Ejercicio AndAlso cdF.Numero = Doc.Numero Then Return True
            Next
            Return False
        End Function

        ''' <summary>
        ''' Maps a quarter number, read as Short, to the cash amount for that quarter. It is not
        ''' initialized here, so it must be set before TotalMetalico runs.
        ''' </summary>
        Private _DCMetalico As Generic.Dictionary(Of Short, Decimal)
        Public Property DCMetalico() As Generic.Dictionary(Of Short, Decimal)
            Get
                Return Me._DCMetalico
            End Get
            Set(ByVal Value As Generic.Dictionary(Of Short, Decimal))
                Me._DCMetalico = Value
            End Set
        End Property

        ''' <summary>
        ''' Adds every value in DCMetalico whatever its key, so keys outside 1 to 4 are summed as
        ''' well. An empty dictionary gives 0. For example, {1: 100, 3: 250.50} gives 350.50.
        ''' </summary>
        Public Function TotalMetalico() As Decimal
            Dim mRes As Decimal = 0
            For Each Trimestre As Short In DCMetalico.Keys
                mRes += DCMetalico(Trimestre)
            Next
            Return mRes
        End Function

        ''' <summary>
        ''' The invoices already counted for this party. Like the other collections it starts as
        ''' Nothing, and ContainsDocument depends on it having been assigned.
        ''' </summary>
        Private _Documentos As Generic.List(Of CdFactura)
        Public Property Documentos() As Generic.List(Of CdFactura)
            Get
                Return Me._Documentos
            End Get
            Set(ByVal Value As Generic.List(Of CdFactura))
                Me._Documentos = Value
            End Set
        End Property

        ''' <summary>
        ''' Uses the same identity rule as InmueblesContainsFra: equal Ejercicio and equal Numero
        ''' mean the same invoice. Two different CdFactura objects for one invoice therefore match,
        ''' whatever their Importe. The scan stops at the first match, so duplicates in the list do
        ''' not change the result.
        ''' </summary>
        Public Function ContainsDocument(ByVal Doc As CdFactura) As Boolean
            For Each d As CdFactura In Documentos
                If d.Ejercicio = Doc.Ejercicio AndAlso d.Numero = Doc.Numero Then Return True
            Next
            Return False
        End Function

    End Class

    ''' <summary>
    ''' An invoice's identity is the pair of Ejercicio and Numero. Importe is a payload that neither
    ''' lookup in Operacion compares.
    ''' </summary>
    Private Class CdFactura
        Private _Ejercicio As Integer
        Public Property Ejercicio() As Integer
            Get
                Return Me._Ejercicio
            End Get
            Set(ByVal Value As Integer)
                Me._Ejercicio = Value
            End Set
        End Property

        Private _Numero As String
        Public Property Numero() As String
            Get
                Return Me._Numero
            End Get
            Set(ByVal Value As String)
                Me._Numero = Value
            End Set
        End Property

        ''' <summary>
        ''' Total of the invoice, which a rented property's line adds up.
        ''' </summary>
        Public Property Importe As Decimal
    End Class

    ''' <summary>
    ''' Because this is a Structure, the default ValueType equality compares field by field. Two
    ''' keys built from the same ten values are therefore equal, and a difference in any one field,
    ''' including each Short flag, gives a distinct key.
    ''' </summary>
    Private Structure KeyDC
        ''' <summary>
        ''' The parameter order is not the property order. The third argument, lcdPais, becomes
        ''' CodPais and the fourth, lNifOperador, becomes NifOperador. Positional callers must pass
        ''' the country before the operator's identifier, or the two will silently swap.
        ''' </summary>
        Public Sub New(ByVal lClave As ClaveOperacionMod347, ByVal lTipoTercero As TipoTerceroMod347, ByVal lcdPais As String, ByVal lNifOperador As String, ByVal lNifOperadorComunitario As String, ByVal lOperacionSeguro As Short, ByVal lArrendamientoNegocio As Short, ByVal lOpCriterioCaja As Short, ByVal lOpInvSujPas As Short, ByVal LOpRegDepositoAduanero As Short)
            Clave = lClave
            TipoTercero = lTipoTercero
            NifOperador = lNifOperador
            CodPais = lcdPais
            NifOperadorComunitario = lNifOperadorComunitario
            OperacionSeguro = lOperacionSeguro
            ArrendamientoLocalNegocio = lArrendamientoNegocio
            OpCriterioCaja = lOpCriterioCaja
            OpInvSujPas = lOpInvSujPas
            OpRegDepositoAduanero = LOpRegDepositoAduanero
        End Sub

        Private _Clave As ClaveOperacionMod347
        Public Property Clave() As ClaveOperacionMod347
            Get
                Return Me._Clave
            End Get
            Set(ByVal Value As ClaveOperacionMod347)
                Me._Clave = Value
            End Set
        End Property

        Private _TipoTercero As TipoTerceroMod347
        Public Property TipoTercero() As TipoTerceroMod347
            Get
                Return Me._TipoTercero
            End Get
            Set(ByVal Value As TipoTerceroMod347)
                Me._TipoTercero = Value
            End Set
        End Property

        Private _CodPais As String
        Public Property CodPais() As String
            Get
                Return Me._CodPais
            End Get
            Set(ByVal Value As String)
                Me._CodPais = Value
            End Set
        End Property

        Private _NifOperador As String
        Public Property NifOperador() As String
            Get
                Return Me._NifOperador
            End Get
            Set(ByVal Value As String)
                Me._NifOperador = Value
            End Set
        End Property

        Private _NifOperadorComunitario As String
        Public Property NifOperadorComunitario() As String
            Get
                Return Me._NifOperadorComunitario
            End Get
            Set(ByVal Value As String)
                Me._NifOperadorComunitario = Value
            End Set
        End Property

        ''' <summary>
        ''' This and the next four Short properties are plain values with no range check here. Any
        ''' value the caller passes becomes part of the key's equality.
        ''' </summary>
        Private _OperacionSeguro As Short
        Public Property OperacionSeguro() As Short
            Get
                Return Me._OperacionSeguro
            End Get
            Set(ByVal Value As Short)
                Me._OperacionSeguro = Value
            End Set
        End Property

        Private _ArrendamientoLocalNegocio As Short
        Public Property ArrendamientoLocalNegocio() As Short
            Get
                Return Me._ArrendamientoLocalNegocio
            End Get
            Set(ByVal Value As Short)
                Me._ArrendamientoLocalNegocio = Value
            End Set
        End Property

        Private _OpCriterioCaja As Short
        Public Property OpCriterioCaja() As Short
            Get
                Return Me._OpCriterioCaja
            End Get
            Set(ByVal Value As Short)
                Me._OpCriterioCaja = Value
            End Set
        End Property

        Private _OpInvSujPas As Short
        Public Property OpInvSujPas() As Short
            Get
                Return Me._OpInvSujPas
            End Get
            Set(ByVal Value As Short)
                Me._OpInvSujPas = Value
            End Set
        End Property

        Private _OpRegDepositoAduanero As Short
        Public Property OpRegDepositoAduanero() As Short
            Get
                Return Me._OpRegDepositoAduanero
            End Get
            Set(ByVal Value As Short)
                Me._OpRegDepositoAduanero = Value
            End Set
        End Property
    End Structure

End Class
End Namespace
