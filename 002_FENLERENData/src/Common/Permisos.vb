' Loads a user's permission rows from Main.Permisos once, in the constructor, and answers every
' lookup from memory afterwards. LoadUserData keys each row by object name, or by form, field and
' property for control rows, and uses at most two rows per key: one as the entry and one as its
' Parent. Data serves the lookups, and FormList groups the same PermissionInfo objects by form in
' load order. SetValue keeps both maps pointing at one object. Missing keys give Heredado, empty
' text or a caller default, and the Real variants consult Parent when the entry is empty or
' inherited.
Imports System.Data.SqlClient
Imports Pribeza.Data

Namespace Common

    Public Class Permisos
        ''' <summary>
        ''' Keyed by object name, or Form:Field:Property for control permissions; the default
        ''' comparer makes keys case-sensitive.
        ''' </summary>
        Private Data As New Dictionary(Of String, PermissionInfo)
        ''' <summary>
        ''' Per form, the control entries in first-seen order; the items are the same objects stored
        ''' in Data.
        ''' </summary>
        Private FormList As New Dictionary(Of String, List(Of PermissionInfo))

        Public Sub New(Cnn As IConn, Grupo As String, Usuario As String, Empresa As String, Tipo As TiposDePermiso, TRS As SqlTransaction)
            LoadUserData(Cnn, Grupo, Usuario, Empresa, Nothing, Tipo, TRS)
        End Sub

        Public Sub New(Cnn As IConn, Grupo As String, Usuario As String, Empresa As String, TRS As SqlTransaction)
            ' Passes no type filter, so rows of every permission type are loaded.
            LoadUserData(Cnn, Grupo, Usuario, Empresa, Nothing, Nothing, TRS)
        End Sub

        Public Sub New(Cnn As IConn, Grupo As String, Usuario As String, Empresa As String, Formulario As String, TRS As SqlTransaction)
            ' Loads only control permissions whose Objeto equals the given form name.
            LoadUserData(Cnn, Grupo, Usuario, Empresa, Formulario, TiposDePermiso.Control, TRS)
        End Sub

        Public Function GetAccess(ObjectName As String) As TiposDeAcceso
            If Not Data.ContainsKey(ObjectName) Then Return TiposDeAcceso.Heredado

            Return Data(ObjectName).Acceso
        End Function

        Public Function GetParentAccess(ObjectName As String) As TiposDeAcceso
            If Not Data.ContainsKey(ObjectName) Then Return TiposDeAcceso.Heredado
            If Data(ObjectName).Parent Is Nothing Then Return TiposDeAcceso.Heredado

            Return Data(ObjectName).Parent.Acceso
        End Function

        Public Function GetRealAccess(ObjectName As String) As TiposDeAcceso
            If Not Data.ContainsKey(ObjectName) Then Return TiposDeAcceso.Heredado
            ' The entry's own access wins unless it is Heredado; then the Parent's is used, which
            ' may itself be Heredado. For example, a placeholder built for an inherited row
            ' returns that row's Denegar value.
            If Data(ObjectName).Acceso <> TiposDeAcceso.Heredado Then Return Data(ObjectName).Acceso
            If Data(ObjectName).Parent Is Nothing Then Return TiposDeAcceso.Heredado

            Return Data(ObjectName).Parent.Acceso
        End Function

        Public Function GetPassword(ObjectName As String) As String
            If Not Data.ContainsKey(ObjectName) Then Return String.Empty

            Return Data(ObjectName).PassWord
        End Function

        Public Function GetRealPassword(ObjectName As String) As String
            If Not Data.ContainsKey(ObjectName) Then Return String.Empty
            ' An empty own password falls back to the Parent's; null and empty behave alike here.
            If Not String.IsNullOrEmpty(Data(ObjectName).PassWord) Then Return Data(ObjectName).PassWord
            If Data(ObjectName).Parent Is Nothing Then Return String.Empty

            Return Data(ObjectName).Parent.PassWord
        End Function

        Public Function GetID(ObjectName As String) As String
            If Not Data.ContainsKey(ObjectName) Then Return String.Empty

            Return Data(ObjectName).ID
        End Function

        Public Function GetValue(FormName As String, Field As String, [Property] As String, [Default] As String) As String
            Dim Key = $"{FormName}:{Field}:{[Property]}"

            If Not Data.ContainsKey(Key) Then Return [Default]
            ' An empty Valor counts as unset, so the caller's default is returned instead.
            If Data(Key).Valor = String.Empty Then Return [Default]

            Return Data(Key).Valor
        End Function

        ''' <summary>
        ''' Changes only the in-memory maps: the new entry gets the given ID and value, Heredado
        ''' access and no password, and keeps the old entry's Parent so inherited values stay
        ''' reachable.
        ''' </summary>
        Public Sub SetValue(FormName As String, Field As String, [Property] As String, ID As String, Value As String)
            Dim Key = $"{FormName}:{Field}:{[Property]}"

            Dim Parent As PermissionInfo = Nothing
            Dim Old As PermissionInfo = Nothing
            If Data.ContainsKey(Key) Then Parent = Data(Key).Parent : Old = Data(Key)

            Data(Key) = New PermissionInfo(ID, TiposDeAcceso.Heredado, String.Empty, Field, [Property], Value)
            Data(Key).Parent = Parent

            If Not FormList.ContainsKey(FormName) Then FormList(FormName) = New List(Of PermissionInfo)
            ' Putting the new object into the old one's list slot keeps FormList in order and in
            ' step with Data; without an old entry, or one missing from the list, the new entry is
            ' appended.
            Dim Idx = If(Old Is Nothing, -1, FormList(FormName).IndexOf(Old))
            If Idx >= 0 Then FormList(FormName)(Idx) = Data(Key) Else FormList(FormName).Add(Data(Key))
        End Sub

        Public Function GetParentValue(FormName As String, Field As String, [Property] As String, [Default] As String) As String
            Dim Key = $"{FormName}:{Field}:{[Property]}"

            If Not Data.ContainsKey(Key) Then Return [Default]
            If Data(Key).Parent Is Nothing Then Return [Default]
            If Data(Key).Parent.Valor = String.Empty Then Return [Default]

            Return Data(Key).Parent.Valor
        End Function

        Public Function GetID(FormName As String, Field As String, [Property] As String) As String
            Dim Key = $"{FormName}:{Field}:{[Property]}"

            If Not Data.ContainsKey(Key) Then Return String.Empty
            Return Data(Key).ID
        End Function

        ''' <summary>
        ''' Scans every key for the Form:Control: prefix, so the cost grows with all loaded
        ''' permissions, and placeholder entries are included.
        ''' </summary>
        Public Function GetActiveProperties(FormName As String, ControlName As String) As List(Of PermissionInfo)
            Dim Lst As New List(Of PermissionInfo)
            For Each Key In Data.Keys
                If Key.StartsWith(FormName & ":" & ControlName & ":") Then Lst.Add(Data(Key))
            Next
            Return Lst
        End Function

        Public Function GetPermissionList(FormName As String) As List(Of PermissionInfo)
            ' A missing form gets a fresh empty list that is not stored; a known form gets the
            ' stored list itself, so changes made by the caller show up in later calls.
            If Not FormList.ContainsKey(FormName) Then Return New List(Of PermissionInfo)

            Return FormList(FormName)
        End Function

        Private Sub LoadUserData(Cnn As IConn, Grupo As String, Usuario As String, Empresa As String, ObjectName As String, Tipo As TiposDePermiso?, TRS As SqlTransaction)
            If Usuario Is Nothing Then Usuario = String.Empty
            ' Nivel is the deepest level requested: 4 with user and company, 3 with user only, 2
            ' with company only, 1 with neither. In Visual Basic, = treats Nothing and an empty
            ' string as equal, so a Nothing company also counts as empty.
            Dim Nivel = 4
            If Empresa = String.Empty Then Nivel = 3
            If Usuario = String.Empty Then Nivel = 2
            If Usuario = String.Empty AndAlso Empresa = String.Empty Then Nivel = 1

            ' Orden ranks the rows of each Objeto with user rows first, then company, then group,
            ' because SQL Server sorts NULL lowest in descending order. The read loop relies on
            ' this to see the most specific row first.
            Dim SQLText = "SELECT ID, Objeto, Nivel, Tipo, ISNULL(Denegar, 0) AS Denegar, ISNULL(Clave, '') AS Clave,
                                         ISNULL(Campo, '') AS Campo, ISNULL(Propiedad, '') AS Propiedad, ISNULL(Valor, '') AS Valor,
                                         ROW_NUMBER() OVER (PARTITION BY Objeto ORDER BY Usuario DESC, Empresa DESC, Grupo DESC) AS Orden
	                                FROM Main.Permisos
                                    WHERE (Usuario = @Usuario OR Grupo = @Grupo) AND (Empresa = @Empresa OR Empresa IS NULL) AND Nivel <= {0}
                                    {1}
                                    {2}
	                                ORDER BY Objeto ASC, Orden ASC"

            ' Level and type are formatted in as integers, and the object name stays a parameter;
            ' with user, company, Tipo and a form, the filter reads Nivel <= 4, a Tipo test and
            ' Objeto = @ObjectName.
            SQLText = String.Format(SQLText, Nivel.ToString,
                                    If(Tipo Is Nothing, String.Empty, "AND Tipo = " & CInt(Tipo).ToString),
                                    If(String.IsNullOrEmpty(ObjectName), String.Empty, "AND Objeto = @ObjectName"))

            Dim Pars As New List(Of SqlParameter)
            Pars.Add(New SqlParameter("@Usuario", Usuario))
            Pars.Add(New SqlParameter("@Grupo", Grupo))
            ' A Nothing company is sent as DBNull, so Empresa = @Empresa matches nothing and only
            ' rows with a NULL Empresa qualify; an empty string is sent as it is.
            Pars.Add(New SqlParameter("@Empresa", If(Empresa Is Nothing, CObj(DBNull.Value), Empresa)))
            If Not String.IsNullOrEmpty(ObjectName) Then Pars.Add(New SqlParameter("@ObjectName", ObjectName))

            Using DR = CType(Cnn.ExecuteRead(SQLText, TRS, Pars.ToArray), SqlDataReader)
                ' With no reader, both maps stay empty and every lookup returns its fallback.
                If DR Is Nothing Then Exit Sub

                Do While DR.Read
                    Dim Key = CStr(DR("Objeto"))
                    If CByte(DR("Tipo")) = CByte(TiposDePermiso.Control) Then Key = String.Format("{0}:{1}:{2}", Key, DR("Campo"), DR("Propiedad"))
                    ' A key's first row at the requested level becomes the entry itself, while a
                    ' first row from another level creates a Heredado placeholder holding that row
                    ' as Parent. A later row fills Parent only while it is empty, and any further
                    ' rows are dropped. With Nivel 4, a level-4 row followed by a level-2 row
                    ' gives entry = level-4 row and Parent = level-2 row.
                    If Not Data.ContainsKey(Key) AndAlso DR("Nivel") = Nivel Then
                        Data(Key) = New PermissionInfo(CStr(DR("ID")), CType(CByte(DR("Denegar")), TiposDeAcceso), CStr(DR("Clave")), CStr(DR("Campo")), CStr(DR("Propiedad")), CStr(DR("Valor")))
                    ElseIf Not Data.ContainsKey(Key) Then
                        Data(Key) = New PermissionInfo(CStr(DR("Campo")), CStr(DR("Propiedad")))
                        Data(Key).Parent = New PermissionInfo(CStr(DR("ID")), CType(CByte(DR("Denegar")), TiposDeAcceso), CStr(DR("Clave")), CStr(DR("Campo")), CStr(DR("Propiedad")), CStr(DR("Valor")))
                    ElseIf Data(Key).Parent Is Nothing Then
                        Data(Key).Parent = New PermissionInfo(CStr(DR("ID")), CType(CByte(DR("Denegar")), TiposDeAcceso), CStr(DR("Clave")), CStr(DR("Campo")), CStr(DR("Propiedad")), CStr(DR("Valor")))
                    End If

                    If CByte(DR("Tipo")) = CByte(TiposDePermiso.Control) Then
                        If Not FormList.ContainsKey(DR("Objeto")) Then FormList(DR("Objeto")) = New List(Of PermissionInfo)
                        ' PermissionInfo does not override Equals, so Contains compares references
                        ' and each entry is listed once per form even when several rows share its
                        ' key.
                        If Not FormList(DR("objeto")).Contains(Data(Key)) Then FormList(DR("objeto")).Add(Data(Key))
                    End If
                Loop
            End Using
        End Sub
    End Class

    Public Class PermissionInfo
        ''' <summary>
        ''' Builds the placeholder used when only inherited rows exist: Heredado access with an
        ''' empty ID, password and value.
        ''' </summary>
        Friend Sub New(Campo As String, Propiedad As String)
            Me.New(String.Empty, TiposDeAcceso.Heredado, String.Empty, Campo, Propiedad, String.Empty)
        End Sub

        Friend Sub New(ID As String, Acceso As TiposDeAcceso, Password As String, Campo As String, Propiedad As String, Valor As String)
            _ID = ID
            _Acceso = Acceso
            _PassWord = Password
            _Campo = Campo
            _Propiedad = Propiedad
            Me.Valor = Valor
        End Sub

        ''' <summary>
        ''' Assigned only after construction; the lookups here read Parent one level deep and never
        ''' follow Parent.Parent.
        ''' </summary>
        Public Property Parent As PermissionInfo

        Public ReadOnly Property ID As String
        Public ReadOnly Property Acceso As TiposDeAcceso
        Public ReadOnly Property PassWord As String
        Public ReadOnly Property Campo As String
        Public ReadOnly Property Propiedad As String
        Public Property Valor As String
        Public ReadOnly Property ValorAplicable As String
            Get
                ' Falls back to Parent only when the own value is null or empty, and returns
                ' Parent's value even if that is empty too.
                If String.IsNullOrEmpty(Valor) AndAlso Parent IsNot Nothing Then Return Parent.Valor

                Return Valor
            End Get
        End Property
    End Class


End Namespace
