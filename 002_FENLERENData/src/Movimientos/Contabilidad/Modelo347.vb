' Maps one Modelo347 row, keyed by Ejercicio with a 4-character ID, onto typed properties. It
' prefills the declarant and contact fields from the most recent declaration already stored in the
' current schema. The Nif and Apellidos defaults fall back to the current company's CIF and
' NombreFiscal when no earlier declaration supplies them. The count and total methods read the
' DetalleOperadores347 and DetalleInmuebles347 rows that belong to this declaration, matched on
' its ID and Ejercicio, and GetClientesEmail lists those operators with an email taken from the
' client or supplier. OnSearchBegin configures the lookup dialog for picking a declaration by
' number.
Imports System.ComponentModel

Namespace Movimientos.Contabilidad

    <Common.Auditable("Modelos Fiscales", "Modelo 347 (Declaración anual operaciones con terceras personas.)", "Modelo347")> _
    Public Class Modelo347
        Inherits Common.DataTable

        Public Sub New()
            ' FixedLenght with MaxIdLenght 4 sets the ID width, and IDAnt and the search filters
            ' on ID use the same length of 4.
            FixedLenght = True
            MaxIdLenght = 4
            Schema = GlobalCompoments.Preferences.CurrentSchema
            TableName = "Modelo347"
            With FieldCollection
                ' Ejercicio is marked as key, and the count and total methods filter detail rows
                ' by it together with ID.
                With .AddNumeric("Ejercicio") : .IsKey = True : End With
                .AddNumeric("TipoDeclaracion")
                .AddText("Nif", 9)
                .AddText("Nombre", 60)
                .AddText("Apellidos", 60)
                .AddText("TelefonoContacto", 20)
                .AddText("NombreContacto", 20)
                .AddText("ApellidosContacto", 20)
                .AddNumeric("EjercicioAnt")
                .AddText("IDAnt", 4)
            End With
            ' Each lambda runs its query only when invoked, not when it is assigned here. Only
            ' these six text fields get a query-based default.
            FieldCollection("Nif").DefaultFunction = Function() DefaultNif()
            FieldCollection("Nombre").DefaultFunction = Function() DefaultNombre()
            FieldCollection("Apellidos").DefaultFunction = Function() DefaultApellidos()
            FieldCollection("TelefonoContacto").DefaultFunction = Function() DefaultTelefonoContacto()
            FieldCollection("NombreContacto").DefaultFunction = Function() DefaultNombreContacto()
            FieldCollection("ApellidosContacto").DefaultFunction = Function() DefaultApellidosContacto()
        End Sub

        Private Function DefaultNif() As String
            ' OUTER APPLY takes the newest Modelo347 row (highest Ejercicio, then highest ID),
            ' filtered only by schema. ISNULL falls back to the company CIF when no declaration
            ' exists or its NIF is NULL. If the current company ID matches no Empresas row, the
            ' query returns no row at all.
            Dim strCMD As String = String.Format("SELECT TOP(1) ISNULL(B.NIF , A.CIF) AS NIF FROM Main.Empresas A
	                              OUTER APPLY (SELECT TOP(1) NIF FROM {0}.Modelo347 ORDER BY Ejercicio DESC, ID DESC) B
	                              WHERE A.ID = {1}", GlobalCompoments.Preferences.CurrentSchema, Pribeza.Data.DbFieldText.ToSqlString(GlobalCompoments.Preferences.CurrentEmpresa.ID))
            Return CStr(ICONN.ExecuteScalar(strCMD))
        End Function

        Private Function DefaultNombre() As String
            ' Reuses the Nombre of the latest declaration, with no company fallback. A scalar of
            ' Nothing is turned into an empty string.
            Dim strCMD As String = String.Format("SELECT TOP(1) Nombre FROM {0}.Modelo347 ORDER BY Ejercicio DESC, ID DESC", GlobalCompoments.Preferences.CurrentSchema)
            Dim Resultado As String = CStr(ICONN.ExecuteScalar(strCMD))

            If Resultado Is Nothing OrElse IsDBNull(Resultado) Then
                Return String.Empty
            Else
                Return Resultado
            End If
        End Function

        Private Function DefaultApellidos() As String
            ' Follows the same pattern as DefaultNif: it takes the Apellidos of the newest
            ' declaration, or else the company's NombreFiscal.
            Dim strCMD As String = String.Format("SELECT TOP(1) ISNULL(B.Apellidos, A.NombreFiscal) AS Apellidos FROM Main.Empresas A
	                              OUTER APPLY (SELECT TOP(1) Apellidos FROM {0}.Modelo347 ORDER BY Ejercicio DESC, ID DESC) B
	                              WHERE A.ID = {1}", GlobalCompoments.Preferences.CurrentSchema, Pribeza.Data.DbFieldText.ToSqlString(GlobalCompoments.Preferences.CurrentEmpresa.ID))
            Return CStr(ICONN.ExecuteScalar(strCMD))
        End Function

        Private Function DefaultTelefonoContacto() As String
            ' The contact defaults have no company fallback, so they copy the newest declaration's
            ' value or give an empty string.
            Dim strCMD As String = String.Format("SELECT TOP(1) TelefonoContacto FROM {0}.Modelo347 ORDER BY Ejercicio DESC, ID DESC", GlobalCompoments.Preferences.CurrentSchema)
            Dim Resultado As String = CStr(ICONN.ExecuteScalar(strCMD))

            If Resultado Is Nothing OrElse IsDBNull(Resultado) Then
                Return String.Empty
            Else
                Return Resultado
            End If
        End Function

        Private Function DefaultNombreContacto() As String
            Dim strCMD As String = String.Format("SELECT TOP(1) NombreContacto FROM {0}.Modelo347 ORDER BY Ejercicio DESC, ID DESC", GlobalCompoments.Preferences.CurrentSchema)
            Dim Resultado As String = CStr(ICONN.ExecuteScalar(strCMD))

            If Resultado Is Nothing OrElse IsDBNull(Resultado) Then
                Return String.Empty
            Else
                Return Resultado
            End If
        End Function

        Private Function DefaultApellidosContacto() As String
            Dim strCMD As String = String.Format("SELECT TOP(1) ApellidosContacto FROM {0}.Modelo347 ORDER BY Ejercicio DESC, ID DESC", GlobalCompoments.Preferences.CurrentSchema)
            Dim Resultado As String = CStr(ICONN.ExecuteScalar(strCMD))

            If Resultado Is Nothing OrElse IsDBNull(Resultado) Then
                Return String.Empty
            Else
                Return Resultado
            End If
        End Function


        Public Function GetClientesEmail() As System.Data.DataTable
            ' Operators are joined to Clientes by Cliente and to Proveedores by Proveedor plus a
            ' matching EsAcreedor flag. ISNULL prefers the client email, so a row matching both
            ' takes the client's, and a row matching neither still appears with a NULL EMail.
            Dim strCMD As String = String.Format(
                                "SELECT D.TipoTercero AS TipoTercero, D.Tercero AS Tercero, D.Numero AS Numero, ISNULL(C.Email, P.Email) AS EMail
                                FROM {0}.DetalleOperadores347 D
                                LEFT JOIN {1}.Clientes C ON C.ID = D.Cliente
                                LEFT JOIN {2}.Proveedores P ON P.ID = D.Proveedor AND P.EsAcreedor = D.EsAcreedor
                                WHERE Mod347 = @Mod347 AND Ejercicio = @Ejer", Schema, Schema, Schema)

            Dim ListOfParams As New List(Of System.Data.Common.DbParameter)
            Dim paramMod347 As New System.Data.SqlClient.SqlParameter("@Mod347", ID)
            ListOfParams.Add(paramMod347)
            ' The count and total methods use Me.Ejercicio, but this filter takes the year from
            ' the application preferences, so the result follows the current working year rather
            ' than the record's year.
            Dim paramEjer As New System.Data.SqlClient.SqlParameter("@Ejer", GlobalCompoments.Preferences.CurrentEjercicio)
            ListOfParams.Add(paramEjer)

            ' ID and the year are bound through ListOfParams rather than spliced into the SQL
            ' text.
            Dim dt As System.Data.DataTable = ICONN.ExecuteReadToTable(strCMD, ListOfParams.ToArray)

            If dt Is Nothing Then
                Return Nothing
            Else
                Return dt
            End If
        End Function

#Region "Propiedades"
        ''' <summary>
        ''' A record loaded from the database gives its row value. Otherwise the getter returns this
        ''' field, the value last set, since the row reads back its stored value until it is saved.
        ''' </summary>
        Private _Ejercicio As Short
        <Browsable(False), [ReadOnly](True)> _
        Public Property Ejercicio() As Short
            Get
                ' Found() decides the source. When it is false, the value comes from _Ejercicio,
                ' which stays 0 until the setter has run.
                Return If(Found(), CShort(Me("Ejercicio")), _Ejercicio)
            End Get
            Set(ByVal Value As Short)
                Me("Ejercicio") = Value
                _Ejercicio = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Property TipoDeclaracion() As TiposDeclaracionMod347
            Get
                Return Me("TipoDeclaracion")
            End Get
            Set(ByVal Value As TiposDeclaracionMod347)
                ' Stored as an Integer; the getter relies on implicit conversion of the stored
                ' number back to TiposDeclaracionMod347.
                Me("TipoDeclaracion") = CInt(Value)
            End Set
        End Property

        Public ReadOnly Property TipoDeclaracionAEAT() As Char
            Get
                ' Takes the first character of the enum member's name, so a member named Abc
                ' yields 'A'. A value with no named member formats as digits and yields its first
                ' digit.
                Return TipoDeclaracion.ToString()(0)
            End Get
        End Property

        <Browsable(False), [ReadOnly](True)> _
      Public Property NIF() As String
            Get
                Return Me("NIF")
            End Get
            Set(ByVal Value As String)
                Me("NIF") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Property Nombre() As String
            Get
                Return Me("Nombre")
            End Get
            Set(ByVal Value As String)
                Me("Nombre") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Property Apellidos() As String
            Get
                Return Me("Apellidos")
            End Get
            Set(ByVal Value As String)
                Me("Apellidos") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Property TelefonoContacto() As String
            Get
                Return Me("TelefonoContacto")
            End Get
            Set(ByVal Value As String)
                Me("TelefonoContacto") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
       Public Property NombreContacto() As String
            Get
                Return Me("NombreContacto")
            End Get
            Set(ByVal Value As String)
                Me("NombreContacto") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Property ApellidosContacto() As String
            Get
                Return Me("ApellidosContacto")
            End Get
            Set(ByVal Value As String)
                Me("ApellidosContacto") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Property EjercicioAnt() As Short
            Get
                Return Me("EjercicioAnt")
            End Get
            Set(ByVal Value As Short)
                Me("EjercicioAnt") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Property IDAnt() As String
            Get
                Return Me("IDAnt")
            End Get
            Set(ByVal Value As String)
                Me("IDAnt") = Value
            End Set
        End Property
#End Region

#Region "Método Públicos"

        Public Function NumeroOperadores() As String
            ' ID is quoted through ToSqlString while Ejercicio is inlined as a number, and the
            ' count is returned as text.
            Dim strCMD As String = String.Format("SELECT COUNT(*) FROM {0}.DetalleOperadores347 A
	                              WHERE A.Mod347 = {1} And A.Ejercicio = {2}", GlobalCompoments.Preferences.CurrentSchema, Pribeza.Data.DbFieldText.ToSqlString(Me.ID), Me.Ejercicio)
            Return CStr(ICONN.ExecuteScalar(strCMD))
        End Function

        Public Function TotalOperaciones() As Decimal
            ' ISNULL turns the SUM over zero rows into 0, so the Decimal conversion does not
            ' receive NULL for a declaration without operators.
            Dim strCMD As String = String.Format("SELECT ISNULL(SUM(A.ImporteOperaciones), 0) FROM {0}.DetalleOperadores347 A
	                              WHERE A.Mod347 = {1} And A.Ejercicio = {2}", GlobalCompoments.Preferences.CurrentSchema, Pribeza.Data.DbFieldText.ToSqlString(Me.ID), Me.Ejercicio)
            Return CType(ICONN.ExecuteScalar(strCMD), Decimal)
        End Function

        Public Function NumeroInmuebles() As String
            ' Counts property rows in DetalleInmuebles347 using the same ID and Ejercicio match as
            ' NumeroOperadores.
            Dim strCMD As String = String.Format("SELECT COUNT(*) FROM {0}.DetalleInmuebles347 A
	                              WHERE A.Mod347 = {1} And A.Ejercicio = {2}", GlobalCompoments.Preferences.CurrentSchema, Pribeza.Data.DbFieldText.ToSqlString(Me.ID), Me.Ejercicio)
            Return CStr(ICONN.ExecuteScalar(strCMD))
        End Function

        Public Function TotalInmuebles() As Decimal
            ' Sums Importe over those property rows, and ISNULL gives 0 when the declaration has
            ' none.
            Dim strCMD As String = String.Format("SELECT ISNULL(SUM(A.Importe), 0) FROM {0}.DetalleInmuebles347 A
	                              WHERE A.Mod347 = {1} And A.Ejercicio = {2}", GlobalCompoments.Preferences.CurrentSchema, Pribeza.Data.DbFieldText.ToSqlString(Me.ID), Me.Ejercicio)
            Return CType(ICONN.ExecuteScalar(strCMD), Decimal)
        End Function
#End Region

        Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
            e.Title = "Búsqueda de Modelos 347"
            ' The two filters on ID bound a Desde/Hasta number range, each as a text filter of
            ' length 4 to match MaxIdLenght.
            e.AddTextFilter("Desde Número", Pribeza.Data.SearchCondition.GreaterOrEqual, False, 4, New String() {"ID"})
            e.AddTextFilter("Hasta Número", Pribeza.Data.SearchCondition.LessOrEqual, False, 4, New String() {"ID"})
            e.AddColumn("Número", "ID")
            e.AddColumn("Tipo Declaración", "TipoDeclaracion")
            e.AddColumn("Nif")
            e.AddColumn("Nombre")
            e.AddColumn("Apellidos")
            ' The base handler runs after the title, filters and columns are set, so it receives
            ' the completed configuration.
            MyBase.OnSearchBegin(e)
        End Sub
    End Class

End Namespace
