' Caches, per query ID, the name, SQL text, dataset name, document type and disabled flag of a
' stored query record. Every getter first calls LoadDataQuery, which reads the record through the
' Querys data class only when the ID is not cached yet. The getter then returns one field while
' holding a lock on the shared dictionary. Overloads without preferences use
' GlobalCompoments.Preferences. Entries stay until DropTemplate removes one, Clear empties the
' cache, or the application exits.
Imports FENLEREN.Data.Maestros.Otros
Imports FENLEREN.Data
Imports FENLEREN.Data.Singleton
Imports System.Windows.Forms

Namespace Cache.Querys

    <HideModuleName()>
    Public Module CacheQuerys
        ''' <summary>
        ''' The cache is keyed by the query ID alone. The preferences passed to a getter are used
        ''' only for loading, so an entry loaded under one set of preferences is returned to later
        ''' calls that pass another. Every access locks this dictionary.
        ''' </summary>
        Private DATA As New Dictionary(Of String, Query)

        Private Class Query
            Public Deshabilitado As Boolean
            Public Nombre As String
            Public SqlQuery As String
            Public TipoDocumento As TipoPlantillas
            Public DataSet As String
        End Class

        ''' <summary>
        ''' A module's Sub New is its shared constructor, so the exit handler is registered once,
        ''' before the module is first used.
        ''' </summary>
        Sub New()
            AddHandler Application.ApplicationExit, AddressOf ApplicationExit
        End Sub
        Public Function GetQuery(ByVal ID As String) As String
            Return GetQuery(GlobalCompoments.Preferences, ID)
        End Function

        Public Function GetQuery(ByVal Preferences As AppPreferences, ByVal ID As String) As String
            LoadDataQuery(Preferences, ID)
            SyncLock DATA
                ' IDs whose record was not found are never stored, so each call for them repeats
                ' the database read and returns Nothing.
                If ID Is Nothing OrElse Not DATA.ContainsKey(ID) Then Return Nothing
                Return DATA(ID).SqlQuery
            End SyncLock
        End Function

        Public Function GetDataSet(ByVal ID As String) As String
            Return GetDataSet(GlobalCompoments.Preferences, ID)
        End Function

        Public Function GetDataSet(ByVal Preferences As AppPreferences, ByVal ID As String) As String
            LoadDataQuery(Preferences, ID)
            SyncLock DATA
                If ID Is Nothing OrElse Not DATA.ContainsKey(ID) Then Return Nothing
                Return DATA(ID).DataSet
            End SyncLock
        End Function

        Public Function GetNombre(ByVal ID As String) As String
            Return GetNombre(GlobalCompoments.Preferences, ID)
        End Function

        Public Function GetNombre(ByVal Preferences As AppPreferences, ByVal ID As String) As String
            LoadDataQuery(Preferences, ID)
            SyncLock DATA
                If ID Is Nothing OrElse Not DATA.ContainsKey(ID) Then Return Nothing
                Return DATA(ID).Nombre
            End SyncLock
        End Function

        Public Function GetTipoDocumento(ByVal ID As String) As TipoPlantillas
            Return GetTipoDocumento(GlobalCompoments.Preferences, ID)
        End Function

        Public Function GetTipoDocumento(ByVal Preferences As AppPreferences, ByVal ID As String) As TipoPlantillas
            LoadDataQuery(Preferences, ID)
            SyncLock DATA
                ' Return Nothing here gives the default value of TipoPlantillas, so an unknown ID
                ' cannot be told apart from a record holding that default.
                If ID Is Nothing OrElse Not DATA.ContainsKey(ID) Then Return Nothing
                Return DATA(ID).TipoDocumento
            End SyncLock
        End Function

        Public Function GetDeshabilitado(ByVal ID As String) As Integer
            Return GetDeshabilitado(GlobalCompoments.Preferences, ID)
        End Function

        Public Function GetDeshabilitado(ByVal Preferences As AppPreferences, ByVal ID As String) As Integer
            LoadDataQuery(Preferences, ID)
            SyncLock DATA
                ' Nothing becomes 0 here, and CInt(True) is -1 in Visual Basic. The results are
                ' therefore -1 for disabled, 0 for enabled and also 0 for an unknown ID.
                If ID Is Nothing OrElse Not DATA.ContainsKey(ID) Then Return Nothing
                Return CInt(DATA(ID).Deshabilitado)
            End SyncLock

        End Function

        ''' <summary>
        ''' Unlike the getters, this does not test for Nothing, and Dictionary.ContainsKey throws
        ''' ArgumentNullException on it. After a removal, the next getter for that ID reloads it
        ''' from the database.
        ''' </summary>
        Public Sub DropTemplate(ByVal ID As String)
            SyncLock DATA
                If Not DATA.ContainsKey(ID) Then
                    Exit Sub
                End If
                DATA.Remove(ID)
            End SyncLock
        End Sub

        Public Sub Clear()
            SyncLock DATA
                DATA.Clear()
            End SyncLock
        End Sub

        Private Sub LoadDataQuery(ByVal Preferences As AppPreferences, ByVal ID As String)
            ' The lock is released before the database read, so two threads missing the same ID
            ' can both read it; the later assignment replaces the earlier entry.
            SyncLock DATA
                If ID Is Nothing OrElse DATA.ContainsKey(ID) Then Exit Sub
            End SyncLock
            Using qr As New FENLEREN.Data.Maestros.Otros.Querys(Preferences)
                ' A failed read or a record that is not found leaves the cache unchanged.
                If Not qr.Read(ID) OrElse Not qr.Found Then
                    Exit Sub
                End If

                SyncLock DATA
                    Try
                        ' Exceptions raised while the fields are copied are caught and ignored;
                        ' fields assigned before the exception stay in the stored entry.
                        DATA(ID) = New Query()
                        DATA(ID).Nombre = qr.Nombre
                        DATA(ID).DataSet = qr.DataSet
                        DATA(ID).Deshabilitado = qr.Deshabilitado
                        DATA(ID).SqlQuery = qr.Query
                        DATA(ID).TipoDocumento = qr.TipoDocumento
                    Catch ex As Exception
                    End Try
                End SyncLock
            End Using

        End Sub

        ''' <summary>
        ''' Empties the cache when Windows Forms raises ApplicationExit.
        ''' </summary>
        Private Sub ApplicationExit(sender As Object, e As EventArgs)
            SyncLock DATA
                DATA.Clear()
            End SyncLock

        End Sub

    End Module

End Namespace
