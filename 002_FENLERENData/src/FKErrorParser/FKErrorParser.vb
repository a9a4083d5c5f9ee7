Imports System.Data.SqlClient
Imports System.Text.RegularExpressions

Namespace FKErrorParser
''' <summary>
''' Results are kept in module-wide properties that all callers share, and each successful parse
''' overwrites them.
''' </summary>
Public Module FKErrorParser
    ''' <summary>
    ''' The System message SQL used to get the specified sys Message
    ''' </summary>
    ''' <remarks></remarks>
    Private SystemMessage As String = Nothing
    ''' <summary>
    ''' The pattern used to parse the table and schema from the object name in the system message
    ''' </summary>
    ''' <remarks></remarks>
    Private Const TableSchema As String = "\[?(?<Schema>.*?)\]?\.\[?(?<Table>.*?)\]?$"
    ''' <summary>
    ''' Evaluates the ex SqlException object and looks if its an FK constraint exception, and parses it.
    ''' </summary>
    ''' <param name="ex">The SqlException object collected in a Try ... Catch block</param>
    ''' <returns>true if the ex is an FK violation sqlexception, false otherwise</returns>
    ''' <remarks></remarks>
    Public Function ParseMessage(ex As SqlException) As Boolean
        ' The pattern is built once and cached. If loading yields nothing, the next call tries
        ' again.
        If SystemMessage Is Nothing Then
            LoadSystemMessage()
            If SystemMessage Is Nothing Then
                Return False
            End If
        End If
        ' Every placeholder group is lazy, so each one stops at the next literal text of the
        ' message, such as a closing quote.
        Dim m As Match = Regex.Match(ex.Message, SystemMessage)
        If Not m.Success Then
            Return False
        End If
        ' A False return leaves these properties with their previous values.
        Instruccion = m.Groups("Instruccion").Value
        TipoRestriccion = m.Groups("Restriccion").Value
        NombreRestriccion = m.Groups("Nombre").Value
        DataBase = m.Groups("DataBase").Value
        DataTable = m.Groups("DataTable").Value
        ' This splits "dbo.Clientes" or "[dbo].[Clientes]" into schema dbo and table Clientes. The
        ' lazy schema stops at the first dot, so "a.b.c" gives schema a and table b.c. Without a
        ' dot, Schema keeps its earlier value.
        m = Regex.Match(DataTable, TableSchema)
        If m.Success Then
            Schema = m.Groups("Schema").Value
            DataTable = m.Groups("Table").Value
        End If
        Return True
    End Function

    ''' <summary>
    ''' Message 547 is the SQL Server error raised when a statement conflicts with a foreign key or
    ''' check constraint.
    ''' </summary>
    Private Sub LoadSystemMessage()
        ' Hacemos esto porque la cultura del mensaje no tiene porque coincidir con el CurrentCulture de Windows
        ' Primero intentamos sacar el mensaje con la cultura del SQLServer
        ' Si esta en Ingles, nos debe devolver el mensaje desde Ingles
        ' Si no esta en ingles, devolverá NULL y cargara el mensaje desde la cultura actual del usuario
        ' para español sera el 3082
        Dim s As String = "SELECT text FROM sys.messages WHERE message_id = 547 AND language_id = (SELECT lcid FROM sys.syslanguages " &
                            " WHERE langid = @@LANGID)"
        s &= " UNION ALL SELECT text FROM sys.messages WHERE message_id=547 AND language_id = (SELECT SERVERPROPERTY ('LCID'))"

        SystemMessage = CStr(CType(GlobalCompoments.Preferences.CurrentConection, Pribeza.Data.IConn).ExecuteScalar(s))
        If SystemMessage Is Nothing Then
            Return
        End If
        ' Messages already in the numbered %1! form skip this step. Otherwise each %ls or %.*ls is
        ' numbered in order of appearance, up to eight.
        If SystemMessage.Contains("%1!") = False Then
            ' Por mayor comodidad convertimos los literales %ls en items numéricos % [número] !
            ' Así es más fácil procesarlos
            For i As Integer = 1 To 8
                ' La primer %1 es siempre el nombre de la instrucción
                Dim ix As Integer = SystemMessage.IndexOf("%ls")
                Dim ix2 As Integer = SystemMessage.IndexOf("%.*ls")
                If ix < 0 AndAlso ix2 < 0 Then
                    Exit For
                End If
                ' Whichever placeholder appears first gets the next number, so the numbers follow
                ' the text order. The offsets 3 and 5 are the lengths of "%ls" and "%.*ls".
                If ix >= 0 AndAlso (ix < ix2 OrElse ix2 < 0) Then
                    SystemMessage = SystemMessage.Substring(0, ix) & "%" & i.ToString & "!" & SystemMessage.Substring(ix + 3)
                Else
                    SystemMessage = SystemMessage.Substring(0, ix2) & "%" & i.ToString & "!" & SystemMessage.Substring(ix2 + 5)
                End If
            Next
        End If

        ' Una vez estandarizado el formato se hace mas fácil manipularlo
        SystemMessage = SystemMessage.Replace("%1!", "(?<Instruccion>.*?)")
        ' These group names must match the ones ParseMessage reads.
        SystemMessage = SystemMessage.Replace("%2!", "(?<Restriccion>.*?)")
        SystemMessage = SystemMessage.Replace("%3!", "(?<Nombre>.*?)")
        SystemMessage = SystemMessage.Replace("%4!", "(?<DataBase>.*?)")
        SystemMessage = SystemMessage.Replace("%5!", "(?<DataTable>.*?)")
        ' los ultimos 3 son ((column_name | table_name)?, ((column_name|table_name)?, ((column_name | table_name)?
        ' el number_value
        SystemMessage = SystemMessage.Replace("%6!", "(?:.*?)*?")
        SystemMessage = SystemMessage.Replace("%7!", "(?:.*?)*?")
        SystemMessage = SystemMessage.Replace("%8!", "(?:.*?)*?")
    End Sub
    ''' <summary>
    ''' The Instruction part of the message
    ''' </summary>
    ''' <value>The first part of the error message, the SqlSintax for the different CRUD operations</value>
    ''' <returns>The Instruccion part of the sqlmessage, like CREATE or UPDATE, etc</returns>
    ''' <remarks></remarks>
    Public Property Instruccion As String
    ''' <summary>
    ''' The type of constraint violated
    ''' </summary>
    ''' <value>The FK or CHECK violated part of the SqlMessage with a sintax error</value>
    ''' <returns>in different sintaxis the Sql System message can be shown. here the keywords to be expected, will be FK or CHECK message</returns>
    ''' <remarks></remarks>
    Public Property TipoRestriccion As String
    ''' <summary>
    ''' The restriction name that was violated and whos sql message is beeing parsed
    ''' </summary>
    ''' <value>The constraint name that is violated by the action, the UK or FK name</value>
    ''' <returns>The Constraint name that the action is violating</returns>
    ''' <remarks></remarks>
    Public Property NombreRestriccion As String
    ''' <summary>
    ''' The database name that the violation is evaluated in
    ''' </summary>
    ''' <value>The database part of the whole error message, that is, db..object_name</value>
    ''' <returns>The database where the violation is taking place</returns>
    ''' <remarks></remarks>
    Public Property DataBase As String
    ''' <summary>
    ''' The Table name where the Foreign key, Unique or Check key violation is taking place
    ''' </summary>
    ''' <value>The Table part of the whole error message, that is db.tb.object_name or just tb.object_name depending on the Server version used </value>
    ''' <returns>The table where the violation is taking place</returns>
    ''' <remarks></remarks>
    Public Property DataTable As String
    ''' <summary>
    ''' the Schema part of the table where the violation is taking place
    ''' </summary>
    ''' <value>The schema name where the violation is taking place</value>
    ''' <returns>The schema name that contains the object table where the operation is taking place</returns>
    ''' <remarks>If it isn't specified, then the default value schema should be used</remarks>
    Public Property Schema As String
End Module
End Namespace
