Imports System.Windows.Forms

Namespace Movimientos.Tesoreria

''' <summary>
''' One line of the payments list that Entregas.LoadEntregas fills: date, kind, document, amount,
''' seller, comment, advance flag and cash closing, in the order of the grouped query's columns.
''' Tipo tells which document the line opens.
''' </summary>
Public Class ItemEntrega
    Inherits ListViewItem

    ''' <summary>
    ''' Pagado and its other names (Metalico, Cobro, Documento, Vales) are all a payment on
    ''' account (Entregas); the other kinds are a remittance, a grouped receipt and an accounting
    ''' entry.
    ''' </summary>
    Public Enum TiposDePago As Byte
        Pagado = 1
        Metalico = Pagado
        Cobro = Pagado
        Documento = Pagado
        Vales = Pagado
        Remesado = 2
        Recibo = 3
        Contabilizado = 4
    End Enum

    Private ReadOnly _Tipo As TiposDePago
    Private ReadOnly _ID As String
    Private ReadOnly _Importe As Decimal
    Private ReadOnly _Anticipo As Boolean

    Public Sub New(ByVal Reader As System.Data.Common.DbDataReader)
        MyBase.New(FormatDateTime(CDate(Reader("Fecha")), DateFormat.ShortDate))

        Dim Texto As String = If(IsDBNull(Reader("TipoPago")), String.Empty, CStr(Reader("TipoPago")))
        ' The kind comes from the text the query builds for each detail row.
        If Texto.StartsWith("Entrega") Then
            _Tipo = TiposDePago.Pagado
        ElseIf Texto = "Remesa" Then
            _Tipo = TiposDePago.Remesado
        ElseIf Texto = "Recibo Agrupado" Then
            _Tipo = TiposDePago.Recibo
        Else
            _Tipo = TiposDePago.Contabilizado
        End If

        _ID = If(IsDBNull(Reader("ID")), String.Empty, CStr(Reader("ID")).Trim)
        _Importe = If(IsDBNull(Reader("Importe")), 0D, CDec(Reader("Importe")))
        _Anticipo = Not IsDBNull(Reader("Anticipo")) AndAlso CBool(Reader("Anticipo"))

        Me.SubItems.Add(Texto)
        Me.SubItems.Add(_ID)
        Me.SubItems.Add(FormatNumber(_Importe, 2))
        Me.SubItems.Add(If(IsDBNull(Reader("NombreVendedor")), String.Empty, CStr(Reader("NombreVendedor"))))
        Me.SubItems.Add(If(IsDBNull(Reader("Comentario")), String.Empty, CStr(Reader("Comentario"))))
        Me.SubItems.Add(If(_Anticipo, "SI", "NO"))
        Me.SubItems.Add(If(IsDBNull(Reader("CierreCaja")), String.Empty, CStr(Reader("CierreCaja"))))
    End Sub

    Public ReadOnly Property Tipo As TiposDePago
        Get
            Return _Tipo
        End Get
    End Property

    ''' <summary>
    ''' The code of the document: the entrega, remittance or receipt ID, or for an accounting
    ''' entry the four-digit year followed by the entry number.
    ''' </summary>
    Public ReadOnly Property ID As String
        Get
            Return _ID
        End Get
    End Property

    Public ReadOnly Property Importe As Decimal
        Get
            Return _Importe
        End Get
    End Property

    Public ReadOnly Property Anticipo As Boolean
        Get
            Return _Anticipo
        End Get
    End Property

End Class

''' <summary>
''' Raised by Entregas.LoadEntregas before the payments query is built, so handlers can add
''' columns, relations or filters to its report definition.
''' </summary>
Public Class FormatLoadEntregasEventArgs
    Inherits EventArgs

    Private ReadOnly _Report As Pribeza.Data.ReportDefinition

    Public Sub New(ByVal Report As Pribeza.Data.ReportDefinition)
        MyBase.New()
        _Report = Report
    End Sub

    Public ReadOnly Property Report As Pribeza.Data.ReportDefinition
        Get
            Return _Report
        End Get
    End Property

End Class

End Namespace
