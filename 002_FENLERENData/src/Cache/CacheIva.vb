' Caches, per tax code, the dated history of VAT and surcharge percentages and answers which value
' applied on a given date. GetIva and GetRecargo load a code through LoadIva on first request and
' then walk its stored rows, which LoadIva keeps in ascending Fecha order. ClearCache empties
' everything so the next call reads again.
Imports Pribeza.Data
Imports System.Collections.ObjectModel
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Data
Imports FENLEREN.Data.Maestros.Otros

Namespace Cache

    Public Class CacheIva
        Private DATA As New Dictionary(Of String, Collection(Of Iva))
        Private Preferences As Singleton.AppPreferences

        Private Structure Iva
            Dim TipoIva As Decimal
            Dim Recargo As Decimal
            Dim Fecha As Date
        End Structure

        Public Sub New(Preferences As Singleton.AppPreferences)
            Me.Preferences = Preferences
        End Sub

        Public Function GetIva(ID As String, [Date] As Date) As Decimal
            Return Me.GetIva(ID, [Date], Nothing)
        End Function
        ''' <summary>
        ''' Returns the TipoIva of the last row whose Fecha is on or before the date; because rows
        ''' ascend, the loop stops at the first later row. With 21 from day 1 and 18 from day 10,
        ''' day 5 gives 21 and day 12 gives 18. A date before the first row, an empty history or a
        ''' null ID gives 0.
        ''' </summary>
        Public Function GetIva(ID As String, [Date] As Date, TRS As IDbTransaction) As Decimal
            If ID Is Nothing Then Return Nothing

            If Me.DATA.ContainsKey(ID) = False Then Me.LoadIva(ID, TRS)

            GetIva = Nothing
            For Each Item In Me.DATA(ID)
                If Item.Fecha > [Date] Then Return GetIva
                GetIva = Item.TipoIva
            Next
        End Function
        Public Function GetRecargo(ID As String, [Date] As Date) As Decimal
            Return Me.GetRecargo(ID, [Date], Nothing)
        End Function
        ''' <summary>
        ''' Walks the dates the same way GetIva does, but returns the surcharge.
        ''' </summary>
        Public Function GetRecargo(ID As String, [Date] As Date, TRS As IDbTransaction) As Decimal
            If ID Is Nothing Then Return Nothing

            If Me.DATA.ContainsKey(ID) = False Then Me.LoadIva(ID, TRS)

            GetRecargo = Nothing
            For Each Item In Me.DATA(ID)
                If Item.Fecha > [Date] Then Return GetRecargo
                GetRecargo = Item.Recargo
            Next
        End Function

        ''' <summary>
        ''' Stores an empty history for ID before reading, so if no reader comes back and the last
        ''' error is thrown, that empty entry stays cached and later lookups return 0 without
        ''' retrying. The ORDER BY is what the date walk depends on.
        ''' </summary>
        Public Sub LoadIva(ID As String, TRS As SqlTransaction)
            Me.DATA(ID) = New Collection(Of Iva)

            Dim SQL As String = String.Format("SELECT Fecha, IVA, Req FROM {0}.DetalleImpuestos WHERE Impuesto = @ID ORDER BY Fecha ASC", Me.Preferences.CurrentSchema)
            Using DR As DbDataReader = IConn.DefaultConnection.ExecuteRead(SQL, TRS, New DbParameter() {New SqlParameter("@ID", ID)})
                If DR Is Nothing Then Throw IConn.DefaultConnection.LastErrorMsg

                While DR.Read
                    Dim Tmp As New Iva
                    Tmp.Fecha = DR("Fecha")
                    Tmp.TipoIva = DR("IVA")
                    Tmp.Recargo = DR("Req")
                    Me.DATA(ID).Add(Tmp)
                End While
            End Using
        End Sub

        Public Sub ClearCache()
            Me.DATA.Clear()
        End Sub

    End Class

End Namespace
