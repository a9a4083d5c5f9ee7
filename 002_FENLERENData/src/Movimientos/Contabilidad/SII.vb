' Maps the SII header table, with one row per invoice record for the tax agency's
' immediate-information system, identified by date, NIF, invoice number and record type. Typed
' properties wrap the columns, and enum properties are stored as Byte. The Read overloads look up
' the row by those four values inside an optional transaction. They either load the row or, when
' no row exists, clear the object and preset the four values, leaving a new record with them set.
Imports FENLEREN.Data.Maestros.Contabilidad
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.GlobalCompoments.Preferences
Imports FENLEREN.GlobalCompoments.TranslationDictionary

Namespace Movimientos.Contabilidad
    ''' <summary>
    ''' Cabecera para el envío del registo de facturación al SII de Hacienda.
    ''' </summary>
    <Common.Auditable("Modelos Fiscales", "Registro SII", "SII")> _
    Public Class SII
        Inherits Common.DataTable

        ''' <summary>
        ''' FixedLenght with MaxIdLenght 10 gives the ID length that the ten-character SII foreign
        ''' key in DetalleSII matches.
        ''' </summary>
        Public Sub New()
            MyBase.FixedLenght = True
            MyBase.MaxIdLenght = 10

            MyBase.Schema = GlobalCompoments.Preferences.CurrentSchema
            MyBase.TableName = "SII"

            Me.FieldCollection.AddNumeric("TipoRegistro")
            Me.FieldCollection.AddText("NIF", 15)
            Me.FieldCollection.AddText("Nfra", 32)
            Me.FieldCollection.AddDate("Fecha", False)
            Me.FieldCollection.AddDate("FechaValor", False)
            Me.FieldCollection.AddText("CSV", 30, True)
            Me.FieldCollection.AddText("NombreFiscal", 200, True)
            Me.FieldCollection.AddText("Pais", 2, True)
            Me.FieldCollection.AddNumeric("TipoNIF", True)
            ' Both binary columns are marked nullable, so a record with no rowversion or hash
            ' value can be stored with null.
            Me.FieldCollection.AddBinary("LastRowVersion").Nullable = True
            Me.FieldCollection.AddBinary("SiiHash").Nullable = True
            Me.FieldCollection.AddNumeric("Estado")
            Me.FieldCollection.AddBoolean("NoCensado")
            Me.FieldCollection.AddBoolean("Bloquear")
        End Sub

#Region "Fields definitions"

        ''' <summary>
        ''' Fecha de emisión de la factura
        ''' </summary>
        <ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)>
        Public Overloads Property [Fecha]() As Date
            Get
                Return Me("Fecha")
            End Get
            Set(ByVal value As Date)
                Me("Fecha") = value
            End Set
        End Property
        ''' <summary>
        ''' Fecha de valor (pago) de la factura
        ''' </summary>
        <ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)>
        Public Overloads Property [FechaValor]() As Date
            Get
                Return Me("FechaValor")
            End Get
            Set(ByVal value As Date)
                Me("FechaValor") = value
            End Set
        End Property

        ''' <summary>
        ''' Número de identificación fiscal de la entidad
        ''' </summary>
        <ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)>
        Public Overloads Property [NIF]() As String
            Get
                Return Me("NIF")
            End Get
            Set(ByVal value As String)
                Me("NIF") = value
            End Set
        End Property

        ''' <summary>
        ''' Número de factura
        ''' </summary>
        <ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)>
        Public Overloads Property [Nfra]() As String
            Get
                Return Me("Nfra")
            End Get
            Set(ByVal value As String)
                Me("Nfra") = value
            End Set
        End Property

        ''' <summary>
        ''' Código Seguro de Verificación
        ''' </summary>
        <ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)>
        Public Overloads Property [CSV]() As String
            Get
                Return Me("CSV")
            End Get
            Set(ByVal value As String)
                Me("CSV") = value
            End Set
        End Property

        ''' <summary>
        ''' Indica si ha sido el registro es positivo, negativo o anulado.
        ''' </summary>
        <ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)>
        Public Overloads Property [TipoRegistro]() As TiposRegistroSII
            Get
                ' The value is stored as a Byte, and the getter converts the stored number back to
                ' TiposRegistroSII.
                Return Me("TipoRegistro")
            End Get
            Set(ByVal value As TiposRegistroSII)
                Me("TipoRegistro") = CByte(value)
            End Set
        End Property

        ''' <summary>
        ''' Valor Rowversion devuelto por SQL Server
        ''' </summary>
        <ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)>
        Public Overloads Property [LastRowVersion]() As [Byte]()
            Get
                Return Me("LastRowVersion")
            End Get
            Set(ByVal value As [Byte]())
                Me("LastRowVersion") = value
            End Set
        End Property

        ''' <summary>
        ''' Valor SiiHash del Registro SII
        ''' </summary>
        <ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)>
        Public Overloads Property [SiiHash]() As [Byte]()
            Get
                Return Me("SiiHash")
            End Get
            Set(ByVal value As [Byte]())
                Me("SiiHash") = value
            End Set
        End Property

        ''' <summary>
        ''' Estado del registro en el SII
        ''' </summary>
        <ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)>
        Public Overloads Property [Estado]() As EstadosSII
            Get
                Return Me("Estado")
            End Get
            Set(ByVal value As EstadosSII)
                Me("Estado") = CByte(value)
            End Set
        End Property

        ''' <summary>
        ''' Indica al motor SII que no está censado.
        ''' </summary>
        <ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)>
        Public Overloads Property [NoCensado]() As Boolean
            Get
                Return Me("NoCensado")
            End Get
            Set(ByVal value As Boolean)
                Me("NoCensado") = value
            End Set
        End Property

        ''' <summary>
        ''' Indica que el registro custodiado por los sistemas SII es correcto 
        ''' y no puede ser modificado o eliminado
        ''' </summary>
        <ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)>
        Public Overloads Property [Bloquear]() As Boolean
            Get
                Return Me("Bloquear")
            End Get
            Set(ByVal value As Boolean)
                Me("Bloquear") = value
            End Set
        End Property

        ''' <summary>
        ''' Nombre Fiscal del destinatario
        ''' </summary>
        <ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)>
        Public Overloads Property [NombreFiscal]() As String
            Get
                Return Me("NombreFiscal")
            End Get
            Set(ByVal value As String)
                Me("NombreFiscal") = value
            End Set
        End Property

        ''' <summary>
        ''' País Emisor
        ''' </summary>
        <ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)>
        Public Overloads Property [Pais]() As String
            Get
                Return Me("Pais")
            End Get
            Set(ByVal value As String)
                Me("Pais") = value
            End Set
        End Property

        ''' <summary>
        ''' Tipo de Documento de identificación interior (IVA)
        ''' </summary>
        <ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)>
        Public Overloads Property [TipoNIF]() As Nullable(Of TiposDeDocumentoIVA)
            Get
                ' Checking for Nothing first keeps the enum conversion from running on a missing
                ' value; a record without a document type returns an empty Nullable.
                If Me("TipoNIF") Is Nothing Then Return Nothing
                Return CType(Me("TipoNIF"), TiposDeDocumentoIVA)
            End Get
            Set(ByVal value As Nullable(Of TiposDeDocumentoIVA))
                ' An empty Nullable writes Nothing to the column; otherwise the enum is stored as
                ' a Byte.
                If value.HasValue Then
                    Me("TipoNIF") = CByte(value.Value)
                Else
                    Me("TipoNIF") = Nothing
                End If
            End Set
        End Property

#End Region

#Region "Update method"

        ''' <summary>
        ''' Runs the lookup with no transaction and no savepoint by delegating to the six-argument
        ''' overload.
        ''' </summary>
        Public Overloads Function Read(ByVal Fecha As Date, ByVal NIF As String, NFra As String, ByVal TipoRegistro As TiposRegistroSII) As Boolean
            Return Me.Read(Fecha, NIF, NFra, TipoRegistro, Nothing, Nothing)
        End Function

        ''' <summary>
        ''' Runs the lookup inside TRS with no savepoint name, so a failed load of the found ID
        ''' leaves the transaction as it is.
        ''' </summary>
        Public Overloads Function Read(ByVal Fecha As Date, ByVal NIF As String, NFra As String, ByVal TipoRegistro As TiposRegistroSII, ByVal TRS As SqlClient.SqlTransaction) As Boolean
            Return Me.Read(Fecha, NIF, NFra, TipoRegistro, TRS, Nothing)
        End Function

        ''' <summary>
        ''' Returns True both when a row is found and loaded and when no row exists and a blank
        ''' record with the four search values is prepared. It returns False only when TRS has lost
        ''' its connection or loading the found ID fails, so True alone does not tell a new record
        ''' from an existing one.
        ''' </summary>
        Public Overloads Function Read(ByVal Fecha As Date, ByVal NIF As String, NFra As String, ByVal TipoRegistro As TiposRegistroSII, ByVal TRS As SqlClient.SqlTransaction, ByVal SavedTransactionName As String) As Boolean

            ' The four arguments form the lookup key; TipoRegistro is compared as the Byte it is
            ' stored as, which is why CByte is applied to the parameter below.
            Dim SQL As String = String.Format("SELECT ID FROM {0} WHERE Fecha = @Fecha AND NIF = @NIF AND Nfra = @Nfra AND TipoRegistro = @TipoRegistro", MyBase.SQLTableName)

            Dim pFecha As New SqlClient.SqlParameter("@Fecha", Fecha)
            Dim PNifD As New SqlClient.SqlParameter("@NIF", NIF)
            Dim pNfra As New SqlClient.SqlParameter("@NFra", NFra)
            Dim pTipoRegistro As New SqlClient.SqlParameter("@TipoRegistro", CByte(TipoRegistro))

            ' The cast to CnnSQLServer gives access to the ExecuteScalar overload that takes a
            ' transaction and a savepoint name.
            Dim ID As String = DirectCast(Me.ICONN, Pribeza.Data.CnnSQLServer).ExecuteScalar(SQL, TRS, SavedTransactionName, pFecha, PNifD, pNfra, pTipoRegistro)

            ' A SqlTransaction whose Connection is Nothing has already been committed or rolled
            ' back, so the scalar result is ignored and False is returned before the record is
            ' touched.
            If TRS IsNot Nothing AndAlso TRS.Connection Is Nothing Then Return False


            ' When no row matches, Clear runs before the four lookup values are assigned, so no
            ' column values from an earlier read remain in the record.
            If String.IsNullOrEmpty(ID) Then

                MyBase.Clear()
                Me.Nfra = NFra
                Me.Fecha = Fecha
                Me.NIF = NIF
                Me.TipoRegistro = TipoRegistro

                Return True

            Else

                ' If the read fails and a transaction and savepoint name are given, the
                ' transaction is rolled back to the savepoint SavedTransactionName before returning False.
                If Me.Read(ID, TRS) = False Then
                    If TRS IsNot Nothing AndAlso Not String.IsNullOrEmpty(SavedTransactionName) Then TRS.Rollback(SavedTransactionName)
                    Return False
                Else
                    Return True
                End If

            End If

        End Function

#End Region

    End Class
End Namespace
