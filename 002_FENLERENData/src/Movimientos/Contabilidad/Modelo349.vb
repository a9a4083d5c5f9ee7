' Maps one Modelo349 row, keyed by Ejercicio with a 4-character ID, onto typed properties. It
' prefills the declarant and contact fields from the most recent Modelo349 declaration in the
' current schema, and Fecha defaults to today. The Nif and Apellidos defaults fall back to the
' current company's CIF and NombreFiscal. PeriodoMod349 turns the stored Periodo into a period
' code, either a number followed by T or a two-digit number. The count and total methods read
' DetalleOperadores349 rows for this declaration's ID and Ejercicio, with separate figures for
' rows whose TipoRec is 1, and OnSearchBegin configures lookup by date range or number.
Imports System.ComponentModel

Namespace Movimientos.Contabilidad

    <Common.Auditable("Modelos Fiscales", "Modelo 349 (Declaración Recapitulativa de Operaciones Intracomunitarias.)", "Modelo349")> _
    Public Class Modelo349
        Inherits Common.DataTable

        Public Sub New()
            ' FixedLenght with MaxIdLenght 4 sets the ID width, and IDAnt and the search filters
            ' on ID use the same length of 4.
            FixedLenght = True
            MaxIdLenght = 4
            Schema = GlobalCompoments.Preferences.CurrentSchema
            TableName = "Modelo349"
            With FieldCollection
                ' Ejercicio is marked as key, and every count and total method filters detail rows
                ' by it together with ID.
                With .AddNumeric("Ejercicio") : .IsKey = True : End With
                .AddDate("Fecha")
                .AddNumeric("Periodo")
                .AddNumeric("TipoDeclaracion")
                .AddText("Nif", 9)
                .AddText("Nombre", 60)
                .AddText("Apellidos", 60)
                .AddText("TelefonoContacto", 20)
                .AddText("NombreContacto", 20)
                .AddText("ApellidosContacto", 20)
                .AddNumeric("EjercicioAnt")
                .AddText("IDAnt", 4)
                .AddText("CambioPeriodo", 1)
            End With
            ' Fecha defaults to the current date without any query. The other six defaults each
            ' run a query only when their lambda is invoked.
            FieldCollection("Fecha").DefaultFunction = Function() Today
            FieldCollection("Nif").DefaultFunction = Function() DefaultNif()
            FieldCollection("Nombre").DefaultFunction = Function() DefaultNombre()
            FieldCollection("Apellidos").DefaultFunction = Function() DefaultApellidos()
            FieldCollection("TelefonoContacto").DefaultFunction = Function() DefaultTelefonoContacto()
            FieldCollection("NombreContacto").DefaultFunction = Function() DefaultNombreContacto()
            FieldCollection("ApellidosContacto").DefaultFunction = Function() DefaultApellidosContacto()
        End Sub

        Private Function DefaultNif() As String
            ' OUTER APPLY takes the newest Modelo349 row (highest Ejercicio, then highest ID),
            ' filtered only by schema. ISNULL falls back to the company CIF when no declaration
            ' exists or its NIF is NULL. If the current company ID matches no Empresas row, the
            ' query returns no row.
            Dim strCMD As String = String.Format("SELECT TOP(1) ISNULL(B.NIF , A.CIF) AS NIF FROM Main.Empresas A
	                              OUTER APPLY (SELECT TOP(1) NIF FROM {0}.Modelo349 ORDER BY Ejercicio DESC, ID DESC) B
	                              WHERE A.ID = {1}", GlobalCompoments.Preferences.CurrentSchema, Pribeza.Data.DbFieldText.ToSqlString(GlobalCompoments.Preferences.CurrentEmpresa.ID))
            Return CStr(ICONN.ExecuteScalar(strCMD))
        End Function

        Private Function DefaultNombre() As String
            ' Reuses the Nombre of the latest Modelo349 declaration, with no company fallback. A
            ' scalar of Nothing becomes an empty string.
            Dim strCMD As String = String.Format("SELECT TOP(1) Nombre FROM {0}.Modelo349 ORDER BY Ejercicio DESC, ID DESC", GlobalCompoments.Preferences.CurrentSchema)
            Dim Resultado As String = CStr(ICONN.ExecuteScalar(strCMD))

            If Resultado Is Nothing OrElse IsDBNull(Resultado) Then
                Return String.Empty
            Else
                Return Resultado
            End If
        End Function

        Private Function DefaultApellidos() As String
            ' Follows the same pattern as DefaultNif: it takes the newest declaration's Apellidos,
            ' or else the company's NombreFiscal.
            Dim strCMD As String = String.Format("SELECT TOP(1) ISNULL(B.Apellidos, A.NombreFiscal) AS Apellidos FROM Main.Empresas A
	                              OUTER APPLY (SELECT TOP(1) Apellidos FROM {0}.Modelo349 ORDER BY Ejercicio DESC, ID DESC) B
	                              WHERE A.ID = {1}", GlobalCompoments.Preferences.CurrentSchema, Pribeza.Data.DbFieldText.ToSqlString(GlobalCompoments.Preferences.CurrentEmpresa.ID))
            Return CStr(ICONN.ExecuteScalar(strCMD))
        End Function

        Private Function DefaultTelefonoContacto() As String
            ' The contact defaults have no company fallback, so they copy the newest declaration's
            ' value or give an empty string.
            Dim strCMD As String = String.Format("SELECT TOP(1) TelefonoContacto FROM {0}.Modelo349 ORDER BY Ejercicio DESC, ID DESC", GlobalCompoments.Preferences.CurrentSchema)
            Dim Resultado As String = CStr(ICONN.ExecuteScalar(strCMD))

            If Resultado Is Nothing OrElse IsDBNull(Resultado) Then
                Return String.Empty
            Else
                Return Resultado
            End If
        End Function

        Private Function DefaultNombreContacto() As String
            Dim strCMD As String = String.Format("SELECT TOP(1) NombreContacto FROM {0}.Modelo349 ORDER BY Ejercicio DESC, ID DESC", GlobalCompoments.Preferences.CurrentSchema)
            Dim Resultado As String = CStr(ICONN.ExecuteScalar(strCMD))

            If Resultado Is Nothing OrElse IsDBNull(Resultado) Then
                Return String.Empty
            Else
                Return Resultado
            End If
        End Function

        Private Function DefaultApellidosContacto() As String
            Dim strCMD As String = String.Format("SELECT TOP(1) ApellidosContacto FROM {0}.Modelo349 ORDER BY Ejercicio DESC, ID DESC", GlobalCompoments.Preferences.CurrentSchema)
            Dim Resultado As String = CStr(ICONN.ExecuteScalar(strCMD))

            If Resultado Is Nothing OrElse IsDBNull(Resultado) Then
                Return String.Empty
            Else
                Return Resultado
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
        Public Property Fecha() As Date
            Get
                Return Me("Fecha")
            End Get
            Set(ByVal Value As Date)
                Me("Fecha") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Property Periodo() As Periodos349
            Get
                Return Me("Periodo")
            End Get
            Set(ByVal Value As Periodos349)
                ' Periodo is stored as a Byte; the getter relies on implicit conversion of the
                ' stored number back to Periodos349.
                Me("Periodo") = CByte(Value)
            End Set
        End Property

        Public ReadOnly Property PeriodoMod349() As String
            Get
                ' Values up to CuartoTrimestre produce the stored number plus one followed by T,
                ' so a stored 1 inside that range gives "2T". Larger values have 3 subtracted and
                ' are padded to two digits, so a stored 7 gives "04".
                If CShort(Periodo) <= Periodos349.CuartoTrimestre Then
                    Return CStr(CShort(Periodo) + 1) & "T"
                Else
                    Return CStr(CShort(Periodo) - 3).PadLeft(2, "0"c)
                End If
            End Get
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Property TipoDeclaracion() As TiposDeclaracionMod349
            Get
                Return Me("TipoDeclaracion")
            End Get
            Set(ByVal Value As TiposDeclaracionMod349)
                ' Stored as an Integer; the getter relies on implicit conversion back to
                ' TiposDeclaracionMod349.
                Me("TipoDeclaracion") = CInt(Value)
            End Set
        End Property

        Public ReadOnly Property TipoDeclaracionAEAT() As Char
            Get
                ' Takes the first character of the enum member's name, so a member named Abc
                ' yields 'A'. A value with no named member yields its first digit.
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

        <Browsable(False), [ReadOnly](True)> _
        Public Property CambioPeriodo() As String
            Get
                Return Me("CambioPeriodo")
            End Get
            Set(ByVal Value As String)
                Me("CambioPeriodo") = Value
            End Set
        End Property
#End Region

#Region "Método Públicos"

        Public Function NumeroOperadores() As String
            ' ID is quoted through ToSqlString while Ejercicio is inlined as a number. The count
            ' covers every operator row of this declaration and is returned as text.
            Dim strCMD As String = String.Format("SELECT COUNT(*) FROM {0}.DetalleOperadores349 A
	                              WHERE A.Mod349 = {1} And A.Ejercicio = {2}", GlobalCompoments.Preferences.CurrentSchema, Pribeza.Data.DbFieldText.ToSqlString(Me.ID), Me.Ejercicio)
            Return CStr(ICONN.ExecuteScalar(strCMD))
        End Function

        Public Function TotalOperaciones() As Decimal
            ' Sums BaseImponible over all operator rows, and ISNULL gives 0 when there are none so
            ' the Decimal conversion does not receive NULL.
            Dim strCMD As String = String.Format("SELECT ISNULL(SUM(A.BaseImponible), 0) FROM {0}.DetalleOperadores349 A
	                              WHERE A.Mod349 = {1} And A.Ejercicio = {2}", GlobalCompoments.Preferences.CurrentSchema, Pribeza.Data.DbFieldText.ToSqlString(Me.ID), Me.Ejercicio)
            Return CType(ICONN.ExecuteScalar(strCMD), Decimal)
        End Function

        Public Function NumeroOperadoresRect() As String
            ' Counts the same rows as NumeroOperadores, restricted to those with TipoRec = 1.
            Dim strCMD As String = String.Format("SELECT COUNT(*) FROM {0}.DetalleOperadores349 A
	                              WHERE A.Mod349 = {1} And A.Ejercicio = {2} And A.TipoRec = 1", GlobalCompoments.Preferences.CurrentSchema, Pribeza.Data.DbFieldText.ToSqlString(Me.ID), Me.Ejercicio)
            Return CStr(ICONN.ExecuteScalar(strCMD))
        End Function

        Public Function TotalOperacionesRect() As Decimal
            ' Sums BaseImponibleAnt, not BaseImponible, over the TipoRec = 1 rows, and ISNULL
            ' gives 0 when none exist.
            Dim strCMD As String = String.Format("SELECT ISNULL(SUM(A.BaseImponibleAnt), 0) FROM {0}.DetalleOperadores349 A
	                              WHERE A.Mod349 = {1} And A.Ejercicio = {2} And A.TipoRec = 1", GlobalCompoments.Preferences.CurrentSchema, Pribeza.Data.DbFieldText.ToSqlString(Me.ID), Me.Ejercicio)
            Return CType(ICONN.ExecuteScalar(strCMD), Decimal)
        End Function

#End Region

        Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
            e.Title = "Búsqueda de Modelos 349"
            ' Desde/Hasta pairs bound the Fecha column with date pickers and the ID with
            ' 4-character text filters that match MaxIdLenght.
            e.AddDatePickerFilter("Desde Fecha", Pribeza.Data.SearchCondition.GreaterOrEqual, New String() {"Fecha"})
            e.AddDatePickerFilter("Hasta Fecha", Pribeza.Data.SearchCondition.LessOrEqual, New String() {"Fecha"})
            e.AddTextFilter("Desde Número", Pribeza.Data.SearchCondition.GreaterOrEqual, False, 4, New String() {"ID"})
            e.AddTextFilter("Hasta Número", Pribeza.Data.SearchCondition.LessOrEqual, False, 4, New String() {"ID"})
            e.AddColumn("Número", "ID")
            e.AddColumn("Fecha")
            e.AddColumn("Nif")
            e.AddColumn("Periodo")
            e.AddColumn("Nombre")
            e.AddColumn("Apellidos")
            ' The base handler runs after the title, filters and columns are set, so it receives
            ' the completed configuration.
            MyBase.OnSearchBegin(e)
        End Sub
    End Class

End Namespace
