''' <summary>
''' Collects VAT breakdown lines and converts them into the SOAP array types for issued invoices,
''' received invoices, the DetalleIVARecibida2Type form and service lines. Callers add lines through
''' the Add overloads, which build a DetalleIva and push it onto the inherited list. Each ToArray
''' method walks that list in order and writes every decimal as two-decimal text through
''' Tools.ToString. Optional groups (equivalence surcharge, REAGYP compensation, capital-goods flag)
''' are emitted only when their controlling value is non-zero or present, so a zero rate means the
''' group is left out entirely.
''' </summary>
Public Class ListaDetalleIva
    Inherits List(Of DetalleIva)

    Private Lista As New List(Of DetalleIva)

    ''' <summary>
    ''' Adds a line without surcharge. TipoRecargo stays 0, which every converter reads as "no
    ''' surcharge".
    ''' </summary>
    Public Overloads Function Add(ByVal Base As Decimal, ByVal TipoIva As Decimal, ByVal CuotaIva As Decimal) As DetalleIva
        Dim N As New DetalleIva
        N.TipoIVA = TipoIva
        N.CuotaIVA = CuotaIva
        N.Base = Base
        MyBase.Add(N)
        Return N
    End Function

    ''' <summary>
    ''' Passing TipoRecargo 0 gives the same output as the shorter overload. The surcharge pair is
    ''' written only when the rate is non-zero, so a CuotaRecargo given with a zero rate is dropped.
    ''' </summary>
    Public Overloads Function Add(ByVal Base As Decimal, ByVal TipoIva As Decimal, ByVal CuotaIva As Decimal, ByVal TipoRecargo As Decimal, ByVal CuotaRecargo As Decimal) As DetalleIva
        Dim N As New DetalleIva
        N.TipoIVA = TipoIva
        N.CuotaIVA = CuotaIva
        N.Base = Base
        N.TipoRecargo = TipoRecargo
        N.CuotaRecargo = CuotaRecargo
        MyBase.Add(N)
        Return N
    End Function

    Public Function ToArrayEmitidas() As SumFactEmi.DetalleIVAEmitidaType()
        ' The bound Count - 1 makes an empty list produce a zero-length array rather than Nothing.
        Dim R(Me.Count - 1) As SumFactEmi.DetalleIVAEmitidaType
        For index As Integer = 0 To Me.Count - 1
            R(index) = New SumFactEmi.DetalleIVAEmitidaType
            R(index).BaseImponible = Tools.Tools.ToString(Me(index).Base, 2)
            R(index).TipoImpositivo = Tools.Tools.ToString(Me(index).TipoIVA, 2)
            R(index).CuotaRepercutida = Tools.Tools.ToString(Me(index).CuotaIVA, 2)
            ' The rate alone decides whether the surcharge pair is written. For example, rate 5.2
            ' with quota 10.40 writes both values, while rate 0 with quota 10.40 writes neither.
            If Me(index).TipoRecargo <> 0.0 Then
                R(index).TipoRecargoEquivalencia = Tools.Tools.ToString(Me(index).TipoRecargo, 2)
                R(index).CuotaRecargoEquivalencia = Tools.Tools.ToString(Me(index).CuotaRecargo, 2)
            End If
        Next
        Return R
    End Function

    Public Function ToArrayRecibidas() As SumFactRecb.DetalleIVARecibidaType()
        Dim R(Me.Count - 1) As SumFactRecb.DetalleIVARecibidaType
        For index As Integer = 0 To Me.Count - 1
            R(index) = New SumFactRecb.DetalleIVARecibidaType
            R(index).BaseImponible = Tools.Tools.ToString(Me(index).Base, 2)
            R(index).TipoImpositivo = Tools.Tools.ToString(Me(index).TipoIVA, 2)
            R(index).CuotaSoportada = Tools.Tools.ToString(Me(index).CuotaIVA, 2)
            If Me(index).TipoRecargo <> 0.0 Then
                R(index).TipoRecargoEquivalencia = Tools.Tools.ToString(Me(index).TipoRecargo, 2)
                R(index).CuotaRecargoEquivalencia = Tools.Tools.ToString(Me(index).CuotaRecargo, 2)
            End If
            ' The REAGYP pair follows the same rule, keyed on the percentage: a non-zero
            ' ImporteREAGYP is dropped when PorcentajeREAGYP is 0.
            If Me(index).PorcentajeREAGYP <> 0.0 Then
                R(index).PorcentCompensacionREAGYP = Tools.Tools.ToString(Me(index).PorcentajeREAGYP, 2)
                R(index).ImporteCompensacionREAGYP = Tools.Tools.ToString(Me(index).ImporteREAGYP, 2)
            End If
            ' The Specified flag tells the XML serializer whether to emit BienInversion. Nothing
            ' leaves the element out, True maps to S and False maps to N.
            If Me(index).BienDeInversion.HasValue Then
                R(index).BienInversionSpecified = True
                R(index).BienInversion = If(Me(index).BienDeInversion.Value, SumFactRecb.BienInversionType.S, SumFactRecb.BienInversionType.N)
            Else
                R(index).BienInversionSpecified = False
            End If
        Next
        Return R
    End Function

    ''' <summary>
    ''' Same mapping as ToArrayRecibidas, but REAGYP and BienDeInversion are never copied into this
    ''' type.
    ''' </summary>
    Public Function ToArrayISV() As SumFactRecb.DetalleIVARecibida2Type()
        Dim R(Me.Count - 1) As SumFactRecb.DetalleIVARecibida2Type
        For index As Integer = 0 To Me.Count - 1
            R(index) = New SumFactRecb.DetalleIVARecibida2Type
            R(index).BaseImponible = Tools.Tools.ToString(Me(index).Base, 2)
            R(index).TipoImpositivo = Tools.Tools.ToString(Me(index).TipoIVA, 2)
            R(index).CuotaSoportada = Tools.Tools.ToString(Me(index).CuotaIVA, 2)
            If Me(index).TipoRecargo <> 0.0 Then
                R(index).TipoRecargoEquivalencia = Tools.Tools.ToString(Me(index).TipoRecargo, 2)
                R(index).CuotaRecargoEquivalencia = Tools.Tools.ToString(Me(index).CuotaRecargo, 2)
            End If
        Next
        Return R
    End Function

    ''' <summary>
    ''' Service lines carry only base, rate and charged quota. Any surcharge values on the items are
    ''' ignored here.
    ''' </summary>
    Public Function ToArrayPrestacion() As SumFactEmi.DetalleIVAEmitidaPrestacionType()
        Dim R(Me.Count - 1) As SumFactEmi.DetalleIVAEmitidaPrestacionType
        For index As Integer = 0 To Me.Count - 1
            R(index) = New SumFactEmi.DetalleIVAEmitidaPrestacionType
            R(index).BaseImponible = Tools.Tools.ToString(Me(index).Base, 2)
            R(index).TipoImpositivo = Tools.Tools.ToString(Me(index).TipoIVA, 2)
            R(index).CuotaRepercutida = Tools.Tools.ToString(Me(index).CuotaIVA, 2)
        Next
        Return R
    End Function
End Class

''' <summary>
''' Holds the values of one breakdown line. A zero in TipoRecargo or PorcentajeREAGYP means "absent"
''' to the ListaDetalleIva converters.
''' </summary>
Public Class DetalleIva
    Public Property TipoIVA As Decimal
    Public Property Base As Decimal
    Public Property CuotaIVA As Decimal
    Public Property TipoRecargo As Decimal
    Public Property CuotaRecargo As Decimal
    Public Property PorcentajeREAGYP As Decimal
    Public Property ImporteREAGYP As Decimal
    ''' <summary>
    ''' Nullable so that "not stated" stays distinct from "No" when converting.
    ''' </summary>
    Public Property BienDeInversion As Boolean?
End Class
