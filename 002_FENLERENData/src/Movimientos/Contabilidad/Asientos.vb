' Maps the accounting-entry header table Asientos, keyed by fiscal year (Ejercicio) plus a
' six-character fixed-length ID, and exposes its columns as typed properties. The search setup
' joins each header to its DetalleAsientos lines under the alias L, so searches filter and list
' per posting line rather than per entry. ListaApuntes reads the latest posting lines of the year
' held in the Ejercicio property, so that property must be assigned first. NextDocumento proposes
' the next document number within a series that the caller marks with a trailing dot.
Imports System.Windows.Forms
Imports FENLEREN.Data.Maestros.Contabilidad
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.GlobalCompoments.Preferences
Imports FENLEREN.GlobalCompoments.TranslationDictionary

Namespace Movimientos.Contabilidad
    <Common.Auditable("Movimiento de Contabilidad", "Asientos Contables", "Asientos")>
    Public Class Asientos
        Inherits Common.DataTable

        ''' <summary>
        ''' Registers the columns the base table reads and writes. FixedLenght together with
        ''' MaxIdLenght 6 fixes the ID shape, and the ID range filters in the search use that same
        ''' length of 6.
        ''' </summary>
        Public Sub New()
            MyBase.FixedLenght = True
            MyBase.MaxIdLenght = 6
            MyBase.Schema = GlobalCompoments.Preferences.CurrentSchema
            MyBase.TableName = "Asientos"
            ' Ejercicio is flagged as key, so entries in different years can share an ID; the
            ' detail join in the search matches on both ID and year for this reason.
            Me.FieldCollection.AddNumeric("Ejercicio").IsKey = True


            ' DefaultFunction holds a lambda, so the work date is read each time the lambda is
            ' invoked rather than captured once here; a later change of WorkDate is picked up.
            Me.FieldCollection.AddDate("Fecha").DefaultFunction = Function() GlobalCompoments.Preferences.WorkDate
            Me.FieldCollection.AddDate("FechaValor").DefaultFunction = Function() GlobalCompoments.Preferences.WorkDate


            Me.FieldCollection.AddText("NumDocumento", 10)
            Me.FieldCollection.AddNumeric("Debe", 2)
            Me.FieldCollection.AddNumeric("Haber", 2)
            ' Saldo is marked read-only and has no property in this class, so this class never
            ' assigns it.
            Me.FieldCollection.AddNumeric("Saldo", 2).ReadOnly = True
            Me.FieldCollection.AddText("Observaciones")
            Me.FieldCollection.AddNumeric("Tipo")
            Me.FieldCollection.AddBoolean("Manual")
        End Sub

#Region "Fields Declarations"

        ''' <summary>
        ''' The getter returns the backing field _Ejercicio, which only this setter assigns, not the
        ''' column value. After a record is loaded by other means, the property keeps the last value
        ''' set here, and ListaApuntes filters on that value.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> <System.ComponentModel.ReadOnly(True)> _
        Public Property Ejercicio() As Short
            Get
                Return _Ejercicio
            End Get
            Set(ByVal value As Short)
                MyBase.Item("Ejercicio") = value
                _Ejercicio = value
            End Set
        End Property
        Dim _Ejercicio As Int16

        <System.ComponentModel.Browsable(False)> <System.ComponentModel.ReadOnly(True)> _
        Public Property Fecha() As Date
            Get
                Return Me("Fecha")
            End Get
            Set(ByVal value As Date)
                MyBase.Item("Fecha") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)> <System.ComponentModel.ReadOnly(True)> _
        Public Property FechaValor() As Date
            Get
                Return Me("FechaValor")
            End Get
            Set(ByVal value As Date)
                MyBase.Item("FechaValor") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)> <System.ComponentModel.ReadOnly(True)> _
        Public Property NumDocumento() As String
            Get
                Return Me("NumDocumento")
            End Get
            Set(ByVal value As String)
                MyBase.Item("NumDocumento") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)> <System.ComponentModel.ReadOnly(True)> _
        Public Property Debe() As Decimal
            Get
                Return Me("Debe")
            End Get
            Set(ByVal value As Decimal)
                MyBase.Item("Debe") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)> <System.ComponentModel.ReadOnly(True)> _
        Public Property Haber() As Decimal
            Get
                Return Me("Haber")
            End Get
            Set(ByVal value As Decimal)
                MyBase.Item("Haber") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)> <System.ComponentModel.ReadOnly(True)> _
        Public Property Observaciones() As String
            Get
                Return Me("Observaciones")
            End Get
            Set(ByVal value As String)
                MyBase.Item("Observaciones") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)> <System.ComponentModel.ReadOnly(True)> _
        Public Property Tipo() As TiposAsiento
            Get
                Return Me("Tipo")
            End Get
            Set(ByVal value As TiposAsiento)
                ' The enum is stored as a Byte in the Tipo column; the getter converts the stored
                ' number back to TiposAsiento.
                MyBase.Item("Tipo") = CByte(value)
            End Set
        End Property

        <System.ComponentModel.Browsable(False)> <System.ComponentModel.ReadOnly(True)> _
        Public Property Manual() As Boolean
            Get
                Return Me("Manual")
            End Get
            Set(ByVal value As Boolean)
                MyBase.Item("Manual") = value
            End Set
        End Property

#End Region

#Region "Search Definitions"

        ''' <summary>
        ''' Builds the search screen: filters, the join to detail lines and the result columns. The
        ''' base class is called last, so it receives the complete configuration.
        ''' </summary>
        Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
            e.Title = "Búsqueda de asientos contables"

            ' One PGC instance serves as the related table for both account-range filters.
            Dim PGCR = New PGC()

            e.AddTextFilter("Comentario del apunte", Pribeza.Data.SearchCondition.eBeginWith, {"L.Comentario"})

            e.AddTextFilter("Desde Número Asiento", Pribeza.Data.SearchCondition.eIsGreaterOrEqualThan, True, 6, {"Asientos.ID"})
            e.AddTextFilter("Hasta Número Asiento", Pribeza.Data.SearchCondition.eIsLessOrEqualThan, True, 6, {"Asientos.ID"})
            e.AddDatePickerFilter("Desde Fecha Asiento", Pribeza.Data.SearchCondition.eIsGreaterOrEqualThan, {"Asientos.Fecha"})
            e.AddDatePickerFilter("Hasta Fecha Asiento", Pribeza.Data.SearchCondition.eIsLessOrEqualThan, {"Asientos.Fecha"})
            e.AddDatePickerFilter("Desde Fecha Valor", Pribeza.Data.SearchCondition.eIsGreaterOrEqualThan, {"Asientos.FechaValor"})
            e.AddDatePickerFilter("Hasta Fecha Valor", Pribeza.Data.SearchCondition.eIsLessOrEqualThan, {"Asientos.FechaValor"})
            ' The account filters take the company's PgcChars as their length, so the bounds
            ' follow the configured account-code width.
            e.AddTextFilter("Desde Número Cuenta", Pribeza.Data.SearchCondition.eIsGreaterOrEqualThan, True, GlobalCompoments.Preferences.CurrentEmpresa.PgcChars, {"L.Cuenta"}).RelatedTable = PGCR
            e.AddTextFilter("Hasta Número Cuenta", Pribeza.Data.SearchCondition.eIsLessOrEqualThan, True, GlobalCompoments.Preferences.CurrentEmpresa.PgcChars, {"L.Cuenta"}).RelatedTable = PGCR
            ' Compares whichever side of the line is filled. A line with Debe 0 and Haber 150 is
            ' compared as 150, and one with Debe 80 is compared as 80. MinValue is set to minus
            ' MaxValue so that negative amounts can be entered.
            With e.AddNumericFilter("Desde Importe", Pribeza.Data.SearchCondition.eIsGreaterOrEqualThan, 2, {"CASE L.Debe WHEN 0 THEN L.Haber ELSE L.Debe END"})
                .MinValue = -.MaxValue
            End With
            With e.AddNumericFilter("Hasta Importe", Pribeza.Data.SearchCondition.eIsLessOrEqualThan, 2, {"CASE L.Debe WHEN 0 THEN L.Haber ELSE L.Debe END"})
                .MinValue = -.MaxValue
            End With
            e.AddTextFilter("Desde Número Documento", Pribeza.Data.SearchCondition.eIsGreaterOrEqualThan, False, 10, {"Asientos.NumDocumento"})
            e.AddTextFilter("Hasta Número Documento", Pribeza.Data.SearchCondition.eIsLessOrEqualThan, False, 10, {"Asientos.NumDocumento"})
            ' Joins DetalleAsientos as L on Asiento = ID. The manual filter adds the year match
            ' because IDs repeat across years, and every L-prefixed filter and column depends on
            ' this alias.
            e.AddRelation(MyBase.Schema, "DetalleAsientos", "ID", "Asiento", Pribeza.Data.RelationType.eRepeat, "L").ManualFilter = "Asientos.Ejercicio = L.Ejercicio"

            e.AddColumn("Número Documento", "NumDocumento")
            e.AddColumn("Fecha", "Asientos.Fecha")
            e.AddColumn("Fecha Valor", "FechaValor")
            e.AddColumn("Número Cuenta", "Cuenta")
            e.AddColumn("Comentario")
            e.AddColumn("Debe", "L.Debe").Align = HorizontalAlignment.Right
            e.AddColumn("Haber", "L.Haber").Align = HorizontalAlignment.Right
            ' Zero in Punteado is shown as NO and any other value as SI.
            e.AddColumn("Punteado", "CASE Punteado WHEN 0 THEN 'NO' ELSE 'SI' END", "Punteado")

            MyBase.OnSearchBegin(e)
        End Sub

#End Region

#Region " FUNCTIONS "

        ''' <summary>
        ''' Returns up to HowMany posting lines of the year in Ejercicio, newest entry first and
        ''' ordered by SortIndex within an entry. The LEFT JOINs keep lines whose header or account
        ''' row is missing, with nulls in those columns. HowMany 0 gives TOP(0) and an empty table.
        ''' </summary>
        Public Function ListaApuntes(ByVal HowMany As UShort) As DataTable

            Dim SQL As String = String.Format("SELECT TOP({0}) Asiento, B.Fecha, B.FechaValor, A.Cuenta, C.Nombre, A.Comentario, " & vbCrLf & _
                                                        "       A.CCoste, A.Debe, A.Haber, B.NumDocumento" & vbCrLf & _
                                                        vbTab & " FROM {1}.DetalleAsientos A " & vbCrLf & _
                                                        "       LEFT JOIN {2}.Asientos B ON B.ID = A.Asiento AND B.Ejercicio = A.Ejercicio" & vbCrLf & _
                                                        vbTab & "    LEFT JOIN {3}.PGC C ON C.ID = A.Cuenta" & vbCrLf & _
                                                        "       WHERE A.Ejercicio = {4}" & vbCrLf & _
                                                        "       ORDER BY A.Asiento DESC, A.SortIndex ASC", _
                                                            HowMany.ToString(), MyBase.Schema, MyBase.Schema, MyBase.Schema, Ejercicio.ToString())

            Return MyBase.ICONN.ExecuteReadToTable(SQL)

        End Function

        Public Function NextDocumento(ByVal Serie As String) As String

            ' Only a series that ends in a dot and is shorter than ten characters is expanded. Any
            ' other input, including an empty string, is returned unchanged with its dot.
            If Serie.EndsWith(".") AndAlso Serie.Length < 10 Then

                Serie = Serie.Substring(0, Serie.Length - 1)

                Dim pDesde As New SqlClient.SqlParameter("@Desde", Serie)
                ' The upper bound pads the series with Z up to ten characters, so the range covers
                ' every number that starts with the series; for example, FA gives FAZZZZZZZZ. The
                ' lower bound is exclusive, so a stored number equal to the bare series is not
                ' matched.
                Dim PHasta As New SqlClient.SqlParameter("@Hasta", Serie + StrDup(10 - Serie.Length, "Z"))

                Dim SQL As String = String.Format("SELECT TOP(1) NumDocumento FROM {0} WHERE NumDocumento > @Desde AND NumDocumento <= @Hasta ORDER BY NumDocumento DESC", MyBase.SQLTableName)
                Dim RESULT As String = MyBase.ICONN.ExecuteScalar(SQL, pDesde, PHasta)

                ' When the series has no number yet, the first number is the series padded with
                ' zeros to ten characters and ending in 1; for example, FA gives FA + 7 zeros + 1
                ' = FA00000001.
                If IsDBNull(RESULT) OrElse String.IsNullOrEmpty(RESULT) Then
                    NextDocumento = Serie + StrDup(9 - Serie.Length, "0") + "1"
                Else
                    ' When a highest existing number is found, BuscaProx decides the result. If it
                    ' returns False, the bare series without its dot is returned; if it returns
                    ' True, RESULT is returned as it stands after that call.
                    If BuscaProx(RESULT) = False Then
                        NextDocumento = Serie
                    Else
                        NextDocumento = RESULT
                    End If
                End If

            Else
                Return Serie
            End If

        End Function

#End Region

    End Class
End Namespace
