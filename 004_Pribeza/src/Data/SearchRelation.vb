Namespace Data
''' <summary>
''' Define una relación de esta tabla con otras tablas
''' </summary>
Public Class SearchRelation
    ''' <summary>
    ''' Describes one join from the current table to another table or subquery. Nested Relaciones
    ''' are emitted after it and join against this relation's alias or table name.
    ''' </summary>
    Private Esquema As String
    Private TablaDestino As String
    Private ReadOnly TipoRelacion As RelationType
    ''' <summary>
    ''' Left and right fields pair up by index, so both lists must have the same length before
    ''' GetRelationString runs.
    ''' </summary>
    Private ReadOnly CamposOrigen As New List(Of SearchRelationField)
    Private ReadOnly CamposDestino As New List(Of SearchRelationField)
    Private Apodo As String = String.Empty
    Private ReadOnly Relaciones As New SearchRelationCollection

    ''' <summary>
    '''  Crea una nueva instancia de la clase SearchRelation. Una SearchRelation define una relación de esta 
    ''' tabla con otra. 
    ''' </summary>
    ''' <param name="Schema">Esquema de BD de la tabla adjunta. Pasar nulo o vacio para utilizar el esquema por defecto</param>
    ''' <param name="RelatedTableName">Nombre de la tabla que se adjunta</param>
    ''' <param name="LeftField">Nombre del campo relacionado con la tabla actual (Izquierda)</param>
    ''' <param name="RightField">Nombre del campo relacionado con la tabla adjunta(derecha)</param>
    ''' <param name="RelationType">Tipo de relación</param>
    ''' <param name="Relations">Relaciones en cascada con la tabla adjunta</param>
    Public Sub New(ByVal Schema As String, ByVal RelatedTableName As String, ByVal LeftField As String, ByVal RightField As String, ByVal RelationType As RelationType, ByVal ParamArray Relations() As SearchRelation)
        Me.Esquema = Schema
        TablaDestino = RelatedTableName
        TipoRelacion = RelationType
        CamposOrigen.Add(New SearchRelationField(LeftField))
        CamposDestino.Add(New SearchRelationField(RightField))
        Relaciones.AddRange(Relations)
    End Sub

    ''' <summary>
    '''  Crea una nueva instancia de la clase SearchRelation relacionando varios campos de esta
    ''' tabla con varios campos de otra. 
    ''' </summary>
    ''' <param name="Schema">Esquema de BD de la tabla adjunta. Pasar nulo o vacio para utilizar el esquema por defecto</param>
    ''' <param name="RelatedTableName">Nombre de la tabla que se adjunta</param>
    ''' <param name="LeftFields">Nombres de los campos relacionados con la tabla actual (Izquierda)</param>
    ''' <param name="RightFields">Nombres de los campos relacionados con la tabla adjunta(derecha)</param>
    ''' <param name="RelationType">Tipo de relación</param>
    ''' <param name="Relations">Relaciones en cascada con la tabla adjunta</param>
    Public Sub New(ByVal Schema As String, ByVal RelatedTableName As String, ByVal LeftFields As IEnumerable(Of String), ByVal RightFields As IEnumerable(Of String), ByVal RelationType As RelationType, ByVal ParamArray Relations() As SearchRelation)
        Me.Esquema = Schema
        TablaDestino = RelatedTableName
        TipoRelacion = RelationType
        ' Each sequence is read once. An unequal number of left and right names is only caught
        ' when the join text is built.
        For Each Campo As String In LeftFields
            CamposOrigen.Add(New SearchRelationField(Campo))
        Next
        For Each Campo As String In RightFields
            CamposDestino.Add(New SearchRelationField(Campo))
        Next
        Relaciones.AddRange(Relations)
    End Sub

    ''' <summary>
    '''  Crea una nueva instancia de la clase SearchRelation. Una SearchRelation define una relación de esta 
    ''' tabla con otra. 
    ''' </summary>
    ''' <param name="Schema">Esquema de BD de la tabla adjunta. Pasar nulo o vacio para utilizar el esquema por defecto</param>
    ''' <param name="RelatedTableName">Nombre de la tabla que se adjunta</param>
    ''' <param name="RelationType">Tipo de relación</param>
    Public Sub New(ByVal Schema As String, ByVal RelatedTableName As String, ByVal RelationType As RelationType,
                   ByVal [Alias] As String)
        ' No join fields are added here. For join types with an ON clause, the condition comes
        ' only from ManualFilter; CrossJoin and OuterApply need none.
        Me.Esquema = Schema
        TablaDestino = RelatedTableName
        TipoRelacion = RelationType
        Apodo = [Alias]
    End Sub

    ''' <summary>
    ''' Crea una nueva relación del tipo OUTER APPLY a una QUERY ( No a una tabla)
    ''' </summary>
    ''' <param name="OuterApplyQuery">Sentencia SQL que se quiere ejecutar. Debe apuntar a registros de las tablas relacionadas con la tabla en la que se ejecuta esta query. En caso de necesitar filtros ResearchCriteria hay que tener especial cuidado con el uso de prefijos en los nombres de campos. </param>
    ''' <param name="Alias">Nombre que se le dará a la subquery</param>
    Public Sub New(ByVal OuterApplyQuery As String, ByVal [Alias] As String)
        ' The subquery text is emitted verbatim after OUTER APPLY, so it must be parenthesised.
        ' Text already starting with "(" is kept as is. Example: "SELECT 1" becomes "(SELECT 1)".
        If OuterApplyQuery.StartsWith("(") = False Then
            OuterApplyQuery = String.Format("({0})", OuterApplyQuery)
        End If
        Me.Esquema = String.Empty
        TablaDestino = OuterApplyQuery
        TipoRelacion = Pribeza.Data.RelationType.OuterApply
        Me.Apodo = [Alias]
        ' IsSubQuery makes SQLTableName skip the schema and bracket quoting.
        Me.IsSubQuery = True
    End Sub

    ''' <summary>
    '''  Crea una nueva instancia de la clase SearchRelation. Una SearchRelation define una relación de esta 
    ''' tabla con otra. Este constructor permite definir un alias para esta relación. Util cuando se desee relacionar
    ''' varias veces la misma tabla y campo.
    ''' </summary>
    ''' <param name="Schema">Esquema de BD de la tabla adjunta. Pasar nulo o vacio para utilizar el esquema por defecto</param>
    ''' <param name="RelatedTableName">Nombre de la tabla que se adjunta</param>
    ''' <param name="LeftField">Nombre del campo relacionado con la tabla actual (Izquierda)</param>
    ''' <param name="RightField">Nombre del campo relacionado con la tabla adjunta(derecha)</param>
    ''' <param name="RelationType">Tipo de relación</param>
    ''' <param name="Relations">Relaciones en cascada con la tabla adjunta</param>
    ''' <param name="Alias">Alias a definir para esta relación</param>
    Public Sub New(ByVal Schema As String, ByVal RelatedTableName As String, ByVal LeftField As String, ByVal RightField As String, ByVal RelationType As RelationType, ByVal [Alias] As String, ByVal ParamArray Relations() As SearchRelation)
        Me.Esquema = Schema
        TablaDestino = RelatedTableName
        TipoRelacion = RelationType
        CamposOrigen.Add(New SearchRelationField(LeftField))
        CamposDestino.Add(New SearchRelationField(RightField))
        Relaciones.AddRange(Relations)
        Apodo = [Alias]
    End Sub

    ''' <summary>
    '''  Crea una nueva instancia de la clase SearchRelation relacionando varios campos de esta
    ''' tabla con varios campos de otra, definiendo un alias para esta relación.
    ''' </summary>
    ''' <param name="Schema">Esquema de BD de la tabla adjunta. Pasar nulo o vacio para utilizar el esquema por defecto</param>
    ''' <param name="RelatedTableName">Nombre de la tabla que se adjunta</param>
    ''' <param name="LeftFields">Nombres de los campos relacionados con la tabla actual (Izquierda)</param>
    ''' <param name="RightFields">Nombres de los campos relacionados con la tabla adjunta(derecha)</param>
    ''' <param name="RelationType">Tipo de relación</param>
    ''' <param name="Alias">Alias a definir para esta relación</param>
    ''' <param name="Relations">Relaciones en cascada con la tabla adjunta</param>
    Public Sub New(ByVal Schema As String, ByVal RelatedTableName As String, ByVal LeftFields As IEnumerable(Of String), ByVal RightFields As IEnumerable(Of String), ByVal RelationType As RelationType, ByVal [Alias] As String, ByVal ParamArray Relations() As SearchRelation)
        Me.Esquema = Schema
        TablaDestino = RelatedTableName
        TipoRelacion = RelationType
        For Each Campo As String In LeftFields
            CamposOrigen.Add(New SearchRelationField(Campo))
        Next
        For Each Campo As String In RightFields
            CamposDestino.Add(New SearchRelationField(Campo))
        Next
        Relaciones.AddRange(Relations)
        Apodo = [Alias]
    End Sub

    ''' <summary>
    ''' Nombre de la tabla que se adjunta
    ''' </summary>
    Public Property RelatedTableName As String
        Get
            Return TablaDestino
        End Get
        Set(ByVal value As String)
            TablaDestino = value
        End Set
    End Property

    ''' <summary>
    ''' Esquema de BD de la tabla adjunta
    ''' </summary>
    Public Property Schema As String
        Get
            Return Esquema
        End Get
        Set(ByVal value As String)
            Esquema = value
        End Set
    End Property

    ''' <summary>
    ''' Nombre de la tabla adjunta tal como se escribe en la sentencia SQL
    ''' </summary>
    Public ReadOnly Property SQLTableName As String
        Get
            ' Example: Schema "ventas" and table "Clientes" give "[ventas].[Clientes]". An empty
            ' or null schema gives "[Clientes]".
            If IsSubQuery Then
                Return TablaDestino
            ElseIf String.IsNullOrEmpty(Schema) Then
                Return String.Format("[{0}]", TablaDestino)
            Else
                Return String.Format("[{0}].[{1}]", Schema, TablaDestino)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Returns the live list, so adding or removing fields here changes the generated join.
    ''' </summary>
    Public ReadOnly Property LeftFields As List(Of SearchRelationField)
        Get
            Return CamposOrigen
        End Get
    End Property

    Public ReadOnly Property RightFields As List(Of SearchRelationField)
        Get
            Return CamposDestino
        End Get
    End Property

    Public Property [Alias] As String
        Get
            Return Apodo
        End Get
        Set(ByVal value As String)
            Apodo = value
        End Set
    End Property

    Public ReadOnly Property RelationType As RelationType
        Get
            Return TipoRelacion
        End Get
    End Property

    Public ReadOnly Property Relations As SearchRelationCollection
        Get
            Return Relaciones
        End Get
    End Property

    Public Property IsSubQuery As Boolean

    ''' <summary>
    ''' Filtro adicional que se añade a la condición de la relación
    ''' </summary>
    Public Property ManualFilter As String

    ''' <summary>
    ''' Genera la cláusula JOIN de esta relación y de sus relaciones en cascada
    ''' </summary>
    ''' <param name="Tabla">Nombre (o alias) de la tabla actual</param>
    ''' <param name="Parentesis">Contador de paréntesis abiertos. Negativo para no cerrar paréntesis</param>
    ''' <param name="DcTablas">Diccionario donde se anotan las tablas empleadas. Puede ser nulo</param>
    Friend Function GetRelationString(ByVal Tabla As String, ByRef Parentesis As Integer, ByVal DcTablas As Dictionary(Of String, String)) As String
        Dim Condiciones As New List(Of String)
        Dim Resultado As String = String.Empty
        ' Fields are matched by position, so a length mismatch cannot be paired and is rejected
        ' before any text is built.
        If CamposDestino.Count <> CamposOrigen.Count Then
            Throw New InvalidOperationException("El recuento de campos de relación no es coincidente")
        End If
        For i As Integer = 0 To CamposOrigen.Count - 1
            ' Formula fields are written raw, without table prefix or brackets. Example: Tabla
            ' "Facturas", left "IdCliente", target "Clientes" with no alias and right "Id" give
            ' "Facturas.[IdCliente]=Clientes.[Id]".
            Dim Izquierda As String = If(CamposOrigen(i).IsFormula, "{1}", "{0}.[{1}]")
            Dim Derecha As String = If(CamposDestino(i).IsFormula, "{1}", "{0}.[{1}]")
            Izquierda = String.Format(Izquierda, Tabla, CamposOrigen(i).FieldName)
            ' The right side uses the alias when set, so a table joined twice can be told apart.
            Derecha = String.Format(Derecha, If(Apodo = String.Empty, TablaDestino, Apodo), CamposDestino(i).FieldName)
            Condiciones.Add(Izquierda & "=" & Derecha)
        Next
        ' In VB, Nothing compares equal to an empty string, so a null ManualFilter is skipped too.
        ' A set filter is ANDed with the field conditions.
        If ManualFilter <> String.Empty Then
            Condiciones.Add(ManualFilter)
        End If
        ' The key is the alias, or the table name when there is none. A later relation with the
        ' same key overwrites the entry. An empty schema is recorded as "dbo".
        If DcTablas IsNot Nothing Then
            If String.IsNullOrEmpty([Alias]) Then
                DcTablas(TablaDestino) = If(String.IsNullOrEmpty(Esquema), "dbo", Esquema) & "." & TablaDestino
            Else
                DcTablas([Alias]) = If(String.IsNullOrEmpty(Esquema), "dbo", Esquema) & "." & TablaDestino
            End If
        End If
        ' CrossJoin and OuterApply ignore the built conditions. A type not listed here yields no
        ' join text.
        Select Case TipoRelacion
            Case Pribeza.Data.RelationType.LeftJoin
                Resultado = String.Format(" LEFT JOIN {0} {1} ON {2}", SQLTableName, Apodo, String.Join(" And ", Condiciones.ToArray()))
            Case Pribeza.Data.RelationType.RightJoin
                Resultado = String.Format(" RIGHT JOIN {0} {1} ON {2}", SQLTableName, Apodo, String.Join(" And ", Condiciones.ToArray()))
            Case Pribeza.Data.RelationType.InnerJoin
                Resultado = String.Format(" INNER JOIN {0} {1} ON {2}", SQLTableName, Apodo, String.Join(" And ", Condiciones.ToArray()))
            Case Pribeza.Data.RelationType.FullJoin
                Resultado = String.Format(" FULL JOIN {0} {1} ON {2}", SQLTableName, Apodo, String.Join(" And ", Condiciones.ToArray()))
            Case Pribeza.Data.RelationType.CrossJoin
                Resultado = String.Format(" CROSS JOIN {0} {1}", SQLTableName, Apodo)
            Case Pribeza.Data.RelationType.OuterApply
                Resultado = String.Format(" OUTER APPLY {0} {1}", SQLTableName, Apodo)
        End Select
        ' A negative count turns parentheses off for the whole cascade. Otherwise every join,
        ' nested ones included, ends with ")" and bumps the shared ByRef count so the caller can
        ' balance it. Two relations starting from 0 leave Parentesis at 2.
        If Parentesis >= 0 Then
            Resultado &= ")"
            Parentesis += 1
        End If
        ' Nested relations come after this join so they can reference it, and they join against
        ' its alias or table name.
        For Each Relacion As SearchRelation In Relaciones
            Resultado &= Relacion.GetRelationString(CStr(IIf(Apodo = String.Empty, TablaDestino, Apodo)), Parentesis, DcTablas)
        Next
        Return Resultado
    End Function

End Class
End Namespace
