' Saves report search filters as named profiles and loads them back into a report. Each profile
' has one header row in Filtros with its description and report id. Each SearchField in the
' profile becomes a DetalleFiltros row, and combo-box fields also write their items to
' DetalleFiltrosComboBox. CrearNuevoPerfil writes all three levels in one transaction, and
' LoadFiltersToReport reads them back through LoadFilters to rebuild the report's field list.
' FiltroPorDefecto links a report and user to a chosen profile, and PerfilesExcel describes Excel
' import templates.
Imports System.Data.SqlClient
Imports FENLEREN.Data.MainTables
Imports FENLEREN.Data.Extensions
Imports Pribeza.Data
Imports Pribeza.WinForms

Namespace Maestros.Otros
    ''' <summary>
    ''' Table class for filter profile headers in the Main schema. Its methods also reach the
    ''' DetalleFiltros, DetalleFiltrosComboBox and FiltroPorDefecto tables through SQL or helper
    ''' table classes.
    ''' </summary>
    <Common.Auditable("Esquema Principal", "Filtros Personalizados", "Filtros")>
    Public Class Filtros
        Inherits Common.DataTable

        ''' <summary>
        ''' The profile ID is limited to 10 characters with FixedLenght set. Descripcion and
        ''' IdInforme are both text columns of up to 200 characters.
        ''' </summary>
        Public Sub New()
            TableName = "Filtros"
            MaxIdLenght = 10
            FixedLenght = True

            Schema = "Main"
            FieldCollection.AddText("Descripcion", 200)
            FieldCollection.AddText("IdInforme", 200)

        End Sub

        ''' <summary>
        ''' Marked read-only and not browsable, so property grids and designers hide it. The value
        ''' is read from and written to the Descripcion entry of the field collection.
        ''' </summary>
        <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
        Public Property Descripcion As String
            Get
                Return Me("Descripcion")
            End Get
            Set(value As String)
                Me("Descripcion") = value
            End Set
        End Property

        ''' <summary>
        ''' Same pattern as Descripcion. This holds the report id that LoadFiltersToReport and
        ''' GetFiltros use to group profiles by report.
        ''' </summary>
        <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
        Public Property IdInforme As String
            Get
                Return Me("IdInforme")
            End Get
            Set(value As String)
                Me("IdInforme") = value
            End Set
        End Property


        ''' <summary>
        ''' Returns an open reader over the ID and description of every profile saved for one
        ''' report, so a caller can list them. The caller must dispose the reader. IdInforme is
        ''' passed ByRef but is never changed here.
        ''' </summary>
        Public Function GetFiltros(ByRef IdInforme As String, Optional ByVal TRS As SqlTransaction = Nothing) As SqlDataReader

            Dim Sql As String = "SELECT ID, Descripcion FROM Main.Filtros
                                    WHERE IdInforme = @IdInforme"
            Return ICONN.ExecuteRead(Sql, TRS,
                                     New SqlParameter("@IdInforme", IdInforme))
        End Function

        ''' <summary>
        ''' Looks up the profile marked as default for a report and user. TOP(1) has no ORDER BY, so
        ''' if several rows match, which one comes back is not fixed.
        ''' </summary>
        Public Function GetDefaultFilter(ByRef IdInforme As String, ByRef IdUsuario As String, Optional ByVal TRS As SqlTransaction = Nothing) As String

            Dim Sql As String = "SELECT TOP(1) IdFiltro FROM Main.FiltroPorDefecto
                                    WHERE IdInforme = @IdInforme AND IdUsuario = @IdUsuario"
            Using R = ICONN.ExecuteRead(Sql, TRS,
                                        New SqlParameter("@IdInforme", IdInforme),
                                        New SqlParameter("@IdUsuario", IdUsuario))
                ' A missing reader and a query with no rows both give String.Empty, so callers
                ' test for an empty string instead of Nothing.
                If R Is Nothing OrElse Not R.Read Then Return String.Empty
                Return R("IdFiltro")
            End Using
        End Function

        ''' <summary>
        ''' Replaces the default profile for a report and user by deleting the current rows and then
        ''' inserting one new row. If the delete reports failure, the insert is skipped. Both
        ''' statements use the same optional transaction, so a caller-supplied TRS makes the swap
        ''' atomic.
        ''' </summary>
        Public Function SetDefaultFilter(ByRef IdInforme As String, ByRef IdFiltro As String, ByRef IdUsuario As String, Optional ByVal TRS As SqlTransaction = Nothing) As Boolean
            If Not DeleteDefaultFilter(IdInforme, IdUsuario, TRS) Then Return False
            Dim Sql As String = "INSERT INTO Main.FiltroPorDefecto (IdInforme, IdFiltro, IdUsuario) Values (@IdInforme, @IdFiltro, @IdUsuario)"
            Return ICONN.ExecuteNonQuery(Sql, TRS,
                                        New SqlParameter("@IdInforme", IdInforme),
                                        New SqlParameter("@IdFiltro", IdFiltro),
                                        New SqlParameter("@IdUsuario", IdUsuario))
        End Function

        ''' <summary>
        ''' Removes every default-profile row for the report and user pair, not just one row.
        ''' SetDefaultFilter calls it before inserting the new row.
        ''' </summary>
        Public Function DeleteDefaultFilter(ByRef IdInforme As String, ByRef IdUsuario As String, Optional ByVal TRS As SqlTransaction = Nothing) As Boolean

            Dim Sql As String = "DELETE FROM Main.FiltroPorDefecto
                                    WHERE IdInforme = @IdInforme AND IdUsuario = @IdUsuario"

            Return ICONN.ExecuteNonQuery(Sql, TRS,
                                        New SqlParameter("@IdInforme", IdInforme),
                                        New SqlParameter("@IdUsuario", IdUsuario))
        End Function


        ''' <summary>
        ''' Writes a new profile from the current search fields: one header row, one detail row per
        ''' field in list order, and combo items for combo fields. It uses fresh Filtros and
        ''' DetalleFiltros instances and a transaction from the global connection, not this
        ''' instance's ICONN. On the first failed write, it fills ErrorMessage and returns False.
        ''' The transaction is then disposed without Commit, so SqlTransaction rolls back every row
        ''' written so far.
        ''' </summary>
        Public Function CrearNuevoPerfil(ByRef IdBusqueda As String, ByRef DescripcionPerfil As String, ByRef Fields As List(Of SearchField), ByRef NuevoIdFiltro As String, Optional ByRef ErrorMessage As String = "") As Boolean

            Using F As New Filtros, DF As New DetalleFiltros

                Using TRS As SqlTransaction = GlobalCompoments.Preferences.CurrentConection.NewTransaction

                    F.Clear()
                    ' The ID is seeded from the caller's NuevoIdFiltro before Update.
                    F.ID = NuevoIdFiltro
                    F.Descripcion = DescripcionPerfil
                    F.IdInforme = IdBusqueda

                    If Not F.Update(TRS) Then
                        ErrorMessage = "Se ha producido un error de escritura en la base de datos:" & F.ICONN.LastErrorMsg.Message
                        Return False
                    Else
                        ' Copies the ID the record holds after Update back into the ByRef
                        ' argument, so the caller sees the stored ID. Detail rows use F.ID as
                        ' their parent key.
                        NuevoIdFiltro = F.ID
                        ' The running index becomes SortIndex and goes up by one for every field,
                        ' including unhandled types. LoadFilters orders by SortIndex, so fields
                        ' reload in the order they were saved.
                        Dim i As Integer = 0
                        For Each SField As SearchField In Fields

                            DF.Clear()
                            DF.Filtro = F.ID
                            DF.SortIndex = i
                            DF.TextoFiltro = SField.Text
                            DF.CondicionFiltro = SField.Condition
                            ' Target column names are joined with "|"; for example, {"Cliente",
                            ' "Nombre"} gives "Cliente|Nombre". LoadFiltersToReport splits on "|"
                            ' to rebuild the array. An empty Fields list stores an empty string,
                            ' and a name that contains "|" would come back as extra entries.
                            Dim StrFields As String = String.Empty
                            For Each Campo As String In SField.Fields
                                If Not String.IsNullOrEmpty(StrFields) Then StrFields &= "|"
                                StrFields &= Campo
                            Next
                            DF.CampoFiltro = StrFields
                            DF.Oculto = SField.Hidden
                            DF.Skip = SField.Skip
                            DF.IsRequired = SField.IsRequired
                            ' The type tests run in this order, and only the first match sets
                            ' TipoFiltro and the type-specific columns.
                            If TypeOf (SField) Is SearchComboBoxField Then
                                Dim SCBField As SearchComboBoxField = CType(SField, SearchComboBoxField)
                                DF.TipoFiltro = TipoFiltros.ComboBoxFilter
                                DF.TipoContenido = SCBField.ResultType
                                DF.CanDelete = SCBField.CanDelete

                                If SCBField.Result IsNot Nothing Then
                                    ' Int32, Int16 and Bool combos store the selected position,
                                    ' and every other content type stores the Codigo of the chosen
                                    ' item. LoadFiltersToReport follows the same split: it
                                    ' restores SelectedIndex directly for the first group and
                                    ' searches for the Codigo for the rest.
                                    Select Case SCBField.ResultType
                                        Case DbContentType.Int32, DbContentType.Int16,
                                            DbContentType.Bool
                                            DF.ValorDefecto = SCBField.SelectedIndex
                                        Case Else
                                            DF.ValorDefecto = SCBField.Result.Codigo
                                    End Select
                                End If

                            ElseIf TypeOf (SField) Is SearchTextField Then
                                Dim STxtField As SearchTextField = CType(SField, SearchTextField)
                                DF.TipoFiltro = TipoFiltros.TextFilter
                                DF.AutoFill = STxtField.AutoFill
                                DF.Lenght = STxtField.MaxLength
                                DF.FillingChar = STxtField.FillingChar

                                If STxtField.RelatedTable IsNot Nothing Then
                                    ' Only the assembly-qualified type name is stored, not the
                                    ' instance's data. On load, the type is resolved with
                                    ' Type.GetType and a new instance is built with
                                    ' Activator.CreateInstance, so the type needs a parameterless
                                    ' constructor.
                                    DF.RelatedTable = STxtField.RelatedTable.GetType.AssemblyQualifiedName
                                End If

                                If STxtField.Result IsNot Nothing Then
                                    DF.ValorDefecto = STxtField.Result
                                End If
                            ElseIf TypeOf (SField) Is SearchDateField Then
                                Dim SDtpField As SearchDateField = CType(SField, SearchDateField)
                                DF.TipoFiltro = TipoFiltros.DateFilter
                                ' The date is stored as text from DateTime.ToString with no format
                                ' argument. LoadFiltersToReport assigns that text straight back to
                                ' Result.
                                If SDtpField.Result IsNot Nothing AndAlso SDtpField.Result.HasValue Then DF.ValorDefecto = SDtpField.Result.Value.ToString
                            ElseIf TypeOf (SField) Is SearchNumericField Then
                                Dim SNumField As SearchNumericField = CType(SField, SearchNumericField)
                                DF.TipoFiltro = TipoFiltros.NumericFilter
                                ' The Lenght column is shared: text filters store MaxLength in it
                                ' and numeric filters store the number of decimals.
                                ' LoadFiltersToReport reads it back according to TipoFiltro.
                                DF.Lenght = SNumField.Decimals
                                DF.MaxValue = SNumField.MaxValue
                                DF.MinValue = SNumField.MinValue
                                If SNumField.Result IsNot Nothing AndAlso SNumField.Result.HasValue Then
                                    DF.ValorDefecto = SNumField.Result.Value
                                End If
                            Else
                                ' Fields of any other type are still saved, with NoControlado.
                                ' LoadFiltersToReport has no case for that value, so these rows
                                ' produce no field on load.
                                DF.TipoFiltro = TipoFiltros.NoControlado
                            End If

                            ' The detail row must be written before its combo items, because each
                            ' item stores DF.ID as its parent key.
                            If Not DF.Update(TRS) Then
                                ErrorMessage = "Se ha producido un error de escritura en la base de datos:" & DF.ICONN.LastErrorMsg.Message
                                Return False

                            Else

                                If TypeOf (SField) Is SearchComboBoxField Then
                                    Dim SCBField As SearchComboBoxField = CType(SField, SearchComboBoxField)
                                    ' Every entry in ComboBoxItems is saved, not just the selected
                                    ' one. This lets the combo be rebuilt with the same list even
                                    ' if its original data source has changed.
                                    Using DFC As New DetalleFiltrosComboBox
                                        For Each dcItem In SCBField.ComboBoxItems
                                            DFC.Clear()
                                            DFC.DetalleFiltros = DF.ID
                                            DFC.Codigo = dcItem.Codigo
                                            DFC.Nombre = dcItem.Nombre
                                            If Not DFC.Update(TRS) Then
                                                ErrorMessage = "Se ha producido un error de escritura en la base de datos:" & DFC.ICONN.LastErrorMsg.Message
                                                Return False
                                            End If
                                        Next
                                    End Using
                                End If
                            End If
                            i += 1

                        Next
                    End If
                    ' Commit runs only after the header, every detail row and every combo item
                    ' were written without error.
                    TRS.Commit()

                End Using

            End Using

            ' Reached only after the commit. Every failure path returned False earlier.
            Return True
        End Function

        ''' <summary>
        ''' Rebuilds Report.Fields from a stored profile in SortIndex order and gives each field its
        ''' saved default and flags. Any exception is caught and gives False, possibly after fields
        ''' were already cleared or partly added. If LoadFilters returns Nothing, the existing
        ''' fields are left alone and True is returned.
        ''' </summary>
        Public Function LoadFiltersToReport(ByRef IdFiltro As String, ByRef Report As ReportDefinition) As Boolean
            Try

                ' Combo items for the whole profile are loaded up front into two dictionaries
                ' keyed by detail row ID, before the detail reader is opened. Integer and boolean
                ' combos use the string arrays, and other content types use the extended items.
                Dim DCFStrings As Dictionary(Of String, String())
                Dim DCFECI As Dictionary(Of String, ExtendedComboItem())
                Using DCF As New DetalleFiltrosComboBox
                    DCFStrings = DCF.LoadDCFiltroString(IdFiltro)
                    DCFECI = DCF.LoadDCFiltroExtendedComboItem(IdFiltro)
                End Using

                Using RDR = LoadFilters(IdFiltro)
                    If RDR IsNot Nothing Then

                        ' Clearing first ensures the report ends up holding only the fields of
                        ' this profile.
                        Report.Fields.Clear()

                        While RDR.Read
                            ' Reverses the "|" join done in CrearNuevoPerfil, giving the
                            ' column-name array the Add*Filter methods receive.
                            Dim CampoFiltro As String() = RDR("CampoFiltro").ToString.Split("|")
                            Select Case RDR("TipoFiltro")
                                Case TipoFiltros.TextFilter

                                    Dim T1 As SearchTextField = Report.AddTextFilter(RDR("TextoFiltro"),
                                                                                    RDR("CondicionFiltro"),
                                                                                    RDR("AutoFill"),
                                                                                    RDR("Lenght"),
                                                                                    CampoFiltro)

                                    T1.Id = RDR("ID")

                                    If RDR("RelatedTable") IsNot Nothing Then
                                        Dim TipoTabla As Type
                                        Dim TextFilterRelatedTable As String = RDR("RelatedTable")

#Disable Warning BC42016 ' La conversión de "String" en "Type" no puede determinar su valor.
                                        ' Type.GetType returns Nothing when the stored name cannot
                                        ' be resolved. In that case RelatedTable is simply left
                                        ' unset.
                                        TipoTabla = Type.GetType(TextFilterRelatedTable)
#Enable Warning BC42016 ' La conversión de "String" en "Type" no puede determinar su valor.
                                        If TipoTabla IsNot Nothing Then
                                            T1.RelatedTable = Activator.CreateInstance(TipoTabla)
                                        End If
                                    End If

                                    ' A default is applied only when the column is neither DBNull
                                    ' nor empty. Otherwise the field keeps whatever Result
                                    ' AddTextFilter gave it.
                                    If RDR("ValorDefecto") IsNot DBNull.Value AndAlso Not String.IsNullOrEmpty(RDR("ValorDefecto")) Then
                                        T1.Result = RDR("ValorDefecto")
                                    End If

                                    T1.MaxLength = RDR("Lenght")
                                    T1.FillingChar = RDR("FillingChar")

                                    T1.Skip = RDR("Skip")
                                    T1.Hidden = RDR("Oculto")

                                    ' IsRequired may be DBNull in stored rows. In that case the
                                    ' field keeps its default instead of failing the conversion.
                                    If RDR("IsRequired") IsNot DBNull.Value Then
                                        T1.IsRequired = RDR("IsRequired")
                                    End If

                                    T1 = Nothing

                                ' The Lenght column holds the decimals here, mirroring how
                                ' CrearNuevoPerfil saved numeric fields.
                                Case TipoFiltros.NumericFilter

                                    Dim T1 As SearchNumericField = Report.AddNumericFilter(RDR("TextoFiltro"),
                                                                                    RDR("CondicionFiltro"),
                                                                                    RDR("Lenght"),
                                                                                    CampoFiltro)

                                    T1.Id = RDR("ID")

                                    'Ojo cuidao
                                    If RDR("ValorDefecto") IsNot DBNull.Value AndAlso Not String.IsNullOrEmpty(RDR("ValorDefecto")) Then
                                        T1.Result = RDR("ValorDefecto")
                                    End If

                                    T1.MaxValue = RDR("MaxValue")
                                    T1.MinValue = RDR("MinValue")

                                    T1.Skip = RDR("Skip")
                                    T1.Hidden = RDR("Oculto")

                                    If RDR("IsRequired") IsNot DBNull.Value Then
                                        T1.IsRequired = RDR("IsRequired")
                                    End If
                                    T1 = Nothing

                                Case TipoFiltros.DateFilter

                                    ' Unlike the other filter types, the date filter receives the
                                    ' raw "|"-joined string rather than the split array.
                                    Dim CamposFiltro As String = RDR("CampoFiltro").ToString
                                    Dim T1 As SearchDateField = Report.AddDatePickerFilter(RDR("TextoFiltro"),
                                                                                    RDR("CondicionFiltro"),
                                                                                    CamposFiltro)


                                    T1.Id = RDR("ID")

                                    If RDR("ValorDefecto") IsNot DBNull.Value AndAlso Not String.IsNullOrEmpty(RDR("ValorDefecto")) Then
                                        T1.Result = RDR("ValorDefecto")
                                    End If

                                    T1.Skip = RDR("Skip")
                                    T1.Hidden = RDR("Oculto")

                                    If RDR("IsRequired") IsNot DBNull.Value Then
                                        T1.IsRequired = RDR("IsRequired")
                                    End If

                                    T1 = Nothing

                                Case TipoFiltros.ComboBoxFilter
                                    ' TipoContenido picks the dictionary and the meaning of
                                    ' ValorDefecto, matching the Select in CrearNuevoPerfil.
                                    Select Case RDR("TipoContenido")
                                        Case DbContentType.Bool, DbContentType.Int16, DbContentType.Int32
                                            ' If no items were stored for this detail row, or the
                                            ' entry is Nothing, the combo filter is not added to
                                            ' the report at all.
                                            If DCFStrings.ContainsKey(RDR("ID")) Then
                                                Dim Items As String() = DCFStrings(RDR("ID"))
                                                If Items IsNot Nothing Then

                                                    Dim C1 As SearchComboBoxField = Report.AddComboBoxFilter(RDR("TextoFiltro"),
                                                                                    RDR("CondicionFiltro"),
                                                                                    Items,
                                                                                    CampoFiltro)
                                                    C1.Id = RDR("ID")
                                                    If RDR("ValorDefecto") IsNot DBNull.Value AndAlso Not String.IsNullOrEmpty(RDR("ValorDefecto")) Then
                                                        ' For integer and boolean combos, ValorDefecto
                                                        ' already holds a position, so it is assigned
                                                        ' directly.
                                                        C1.SelectedIndex = RDR("ValorDefecto")
                                                    End If

                                                    C1.ResultType = RDR("TipoContenido")

                                                    C1.Skip = RDR("Skip")
                                                    C1.Hidden = RDR("Oculto")

                                                    If RDR("IsRequired") IsNot DBNull.Value Then
                                                        C1.IsRequired = RDR("IsRequired")
                                                    End If

                                                    If RDR("CanDelete") IsNot DBNull.Value Then
                                                        C1.CanDelete = RDR("CanDelete")
                                                    End If

                                                    C1 = Nothing
                                                End If
                                            End If

                                        Case Else
                                            If DCFECI.ContainsKey(RDR("ID")) Then
                                                Dim Items As ExtendedComboItem() = DCFECI(RDR("ID"))
                                                If Items IsNot Nothing Then

                                                    Dim C1 As SearchComboBoxField = Report.AddComboBoxFilter(RDR("TextoFiltro"),
                                                                            RDR("CondicionFiltro"),
                                                                            Items,
                                                                            CampoFiltro)
                                                    C1.Id = RDR("ID")
                                                    C1.ResultType = RDR("TipoContenido")

                                                    If RDR("ValorDefecto") IsNot DBNull.Value AndAlso Not String.IsNullOrEmpty(RDR("ValorDefecto")) Then
                                                        ' ValorDefecto holds the Codigo of the item that was
                                                        ' selected when the profile was saved.
                                                        Dim CodigoDefecto As String = RDR("ValorDefecto").ToString
                                                        ' Finds the position whose Codigo matches the stored
                                                        ' one. For example, items with codes A, B and C and
                                                        ' a stored value of B give Pos 1. A code that is no
                                                        ' longer in the list gives -1 and leaves the
                                                        ' selection unchanged.
                                                        Dim Pos As Integer = Array.FindIndex(Items, Function(x) Convert.ToString(x.Codigo) = CodigoDefecto)
                                                        If Pos >= 0 Then C1.SelectedIndex = Pos
                                                    End If

                                                    C1.Skip = RDR("Skip")
                                                    C1.Hidden = RDR("Oculto")

                                                    If RDR("IsRequired") IsNot DBNull.Value Then
                                                        C1.IsRequired = RDR("IsRequired")
                                                    End If

                                                    If RDR("CanDelete") IsNot DBNull.Value Then
                                                        C1.CanDelete = RDR("CanDelete")
                                                    End If

                                                    C1 = Nothing

                                                End If
                                            End If
                                    End Select
                            End Select

                        End While
                    End If
                End Using
            Catch
                ' Any exception, whether a failed conversion, a missing column or a database
                ' error, is turned into False with no message.
                Return False
            End Try

            Return True
        End Function

        ''' <summary>
        ''' Returns an open reader over every detail row of a profile, ordered by SortIndex, with no
        ''' transaction. The caller must dispose it, as LoadFiltersToReport does with Using.
        ''' </summary>
        Public Function LoadFilters(ByVal IdFiltro As String) As SqlDataReader

            Dim Sql As String = "SELECT * FROM Main.DetalleFiltros WHERE Filtro = @IdFiltro ORDER BY SortIndex"
            Return ICONN.ExecuteRead(Sql, New SqlParameter("@IdFiltro", IdFiltro))

        End Function

    End Class

    ''' <summary>
    ''' Table class for Excel import templates in the Main schema. It holds a fixed-length ID of up
    ''' to 3 characters, a name of up to 100 characters, a profile type and a starting row.
    ''' </summary>
    <Common.Auditable("Esquema Principal", "Plantillas de importación de Excel")>
    Public Class PerfilesExcel
        Inherits Common.DataTable

        Public Sub New()
            TableName = "PerfilesExcel"
            MaxIdLenght = 3
            FixedLenght = True

            Schema = "Main"
            FieldCollection.AddText("Nombre", 100)
            FieldCollection.AddNumeric("TipoPerfil")
            FieldCollection.AddNumeric("FilaInicial")
        End Sub

        <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
        Public Property Nombre As String
            Get
                Return Me("Nombre")
            End Get
            Set(value As String)
                Me("Nombre") = value
            End Set
        End Property

        <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
        Public Property TipoPerfil As TipoPerfilesExcel
            Get
                Return Me("TipoPerfil")
            End Get
            Set(value As TipoPerfilesExcel)
                ' The enum is stored as a byte. CByte throws OverflowException for any enum value
                ' outside 0 to 255.
                Me("TipoPerfil") = CByte(value)
            End Set
        End Property

        <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
        Public Property FilaInicial As Byte
            Get
                ' As a Byte, the starting row can only be from 0 to 255.
                Return Me("FilaInicial")
            End Get
            Set(value As Byte)
                Me("FilaInicial") = value
            End Set
        End Property

    End Class

End Namespace
